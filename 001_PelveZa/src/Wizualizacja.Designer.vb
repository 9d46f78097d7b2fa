<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Wizualizacja
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.txtKsefID = New System.Windows.Forms.TextBox()
        Me.wvInvoice = New Microsoft.Web.WebView2.WinForms.WebView2()
        CType(Me.wvInvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtKsefID
        '
        Me.txtKsefID.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtKsefID.Name = "txtKsefID"
        Me.txtKsefID.TabIndex = 0
        '
        'wvInvoice
        '
        Me.wvInvoice.CreationProperties = Nothing
        Me.wvInvoice.DefaultBackgroundColor = System.Drawing.Color.White
        Me.wvInvoice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wvInvoice.Name = "wvInvoice"
        Me.wvInvoice.TabIndex = 1
        Me.wvInvoice.ZoomFactor = 1.0R
        '
        'Wizualizacja
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(834, 600)
        Me.Controls.Add(Me.wvInvoice)
        Me.Controls.Add(Me.txtKsefID)
        Me.Name = "Wizualizacja"
        Me.Text = "Faktura KSeF"
        Me.TopMost = True
        CType(Me.wvInvoice, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents txtKsefID As System.Windows.Forms.TextBox
    Friend WithEvents wvInvoice As Microsoft.Web.WebView2.WinForms.WebView2
End Class
