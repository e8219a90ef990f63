''' <summary>
''' Puts "MiroLin" and the product version into Label1 on load.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Label1.Text = "MiroLin " & Application.ProductVersion
    End Sub
End Class
