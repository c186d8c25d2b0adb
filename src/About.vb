''' <summary>
''' About window: the program's name and copyright, opened from Form1's btnAbout.
''' </summary>
Public Class About

  Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
    Me.Close()
  End Sub
End Class
