''' <summary>
''' Shows the application's product name, version and company from its assembly information when the
''' form loads, and closes when the button is clicked.
''' </summary>
Public Class About

    Private Sub About_Load() Handles MyBase.Load
        KryptonLabel1.Text = Application.ProductName
        KryptonLabel2.Text = "Version " & Application.ProductVersion
        KryptonLabel3.Text = Application.CompanyName
    End Sub

    Private Sub KryptonButton1_Click() Handles KryptonButton1.Click
        Me.Close()
    End Sub

End Class
