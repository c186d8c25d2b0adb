''' <summary>
''' Update notice: Form1_Load shows it when the downloaded version number is greater than the
''' local one.
''' </summary>
Public Class Form2

  Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim f As Form1 = CType(Owner, Form1)
    lblVerzio.Text = "Jelenlegi verzió: " & f.LocalVersion & "   Új verzió: " & f.OnlineVersion
  End Sub
  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    Me.Close()
  End Sub
End Class
