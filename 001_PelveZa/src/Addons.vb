' Plain data holder for an add-on's name, ID and expiry settings.
Imports System
Public Class Addons
    Public Property AddonName As String
    Public Property AddonID As Integer
    Public Property AddonExpires As Boolean
    Public Property ExpirationDate As Date
End Class
