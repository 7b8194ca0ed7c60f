Public Class frmAbout

    'name and version as the main window's title gives them
    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Using objMainForm As New frmMain()
            lblName.Text = objMainForm.Text
        End Using
    End Sub

    'close the dialog
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

End Class
