Option Explicit On


Public Class frmFailed

    Private Sub frmFailed_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' frmMain.weHaveFailed sets the message before it shows this form.
        txtFailure.Text = frmMain.FailureErrorMessage
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
        ' The main window was only hidden by weHaveFailed, so it must be closed here too.
        frmMain.Close()
    End Sub
End Class
