''' <summary>
''' Shown alone when /silent is given with a required field blank. frmMain stays loaded but
''' hidden, so OK ends the whole program.
''' </summary>
Public Class frmMsgBox

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        End
    End Sub
End Class
