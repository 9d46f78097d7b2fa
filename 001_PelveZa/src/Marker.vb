''' <summary>
''' Empty class with no members, fields or behavior of its own.
''' </summary>
Friend Class Marker
End Class
