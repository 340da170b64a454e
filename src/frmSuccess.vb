' Looks up the product name for the ID taken from frmMain through the Gozer web service, shows it,
' and closes both forms when the user finishes.
Option Explicit On
Imports System.Net


Public Class frmSuccess

    Public myMID As String = ""
    Private myGozer As New WebReference.Gozer

    Private Sub frmSuccess_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myNC As NetworkCredential
        Dim myName, myUser, myPass, myDomain As String
        myUser = "<service-user>" : myPass = "<service-password>" : myDomain = "EXAMPLEDOMAIN"
        myNC = New NetworkCredential(myUser, myPass, myDomain)
        ' Credentials are set here because the GetEnglishNameByMID request below is sent with
        ' them.
        myGozer.Credentials = myNC

        myMID = frmMain.myPublicMID

        ' frmMain is only hidden here, so btnFinish can still close it afterwards.
        frmMain.Hide()
        myName = myGozer.GetEnglishNameByMID(myMID)
        lblProduct.Text = myName
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        Me.Close()
        frmMain.Close()
    End Sub
End Class
