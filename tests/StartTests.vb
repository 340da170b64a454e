''' <summary>
''' The program starts, asks for a serial and closes.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartShowsTheSystemIdFromTheFirstArgumentReadyForASerial()
        RunInProgram(Sub()
                         Dim main As frmMain = StartMain("0123456789ABCD")
                         ' The first command-line argument becomes the System ID shown in
                         ' txtSysID.
                         Assert.Equal("0123456789ABCD", main.txtSysID.Text)
                         Assert.Equal("Activation", main.Text)
                         Assert.Equal("Activate", main.btnStart.Text)
                         Assert.True(main.pnlApp.Visible)
                         Assert.False(main.pnlMsg.Visible)
                     End Sub)
    End Sub

    <Theory>
    <InlineData("de-DE", "Aktivierung", "Aktivieren")>
    <InlineData("nl-NL", "Activeren", "Activeer")>
    <InlineData("ja-JP", "Activation", "Activate")>
    Public Sub TextsFollowTheInstalledUILanguage(ByVal culture As String, ByVal title As String, ByVal activate As String)
        ' Replaces the culture that Mono cached from LANG before the forms are built; ja-JP
        ' expects the English texts, so that language gets no translation of its own.
        UseInstalledUICulture(culture)
        Try
            RunInProgram(Sub()
                             Dim main As frmMain = StartMain("0123456789ABCD")
                             Assert.Equal(title, main.Text)
                             Assert.Equal(activate, main.btnStart.Text)
                         End Sub)
        Finally
            ' Nothing restores the culture read when ProgramHarness loaded; this is done in
            ' Finally so later tests run in the original language.
            UseInstalledUICulture(Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub StartWithoutSystemIdShowsTheFailureWindowWhoseCloseEndsTheProgram()
        RunInProgram(Sub()
                         ' Without arguments there is no System ID, so start shows frmFailed with
                         ' the invalid-ID message instead of the entry panel.
                         Dim main As frmMain = StartMain()
                         Dim failed As frmFailed = My.Forms.frmFailed
                         Assert.True(failed.Visible)
                         Assert.Equal("Activation Failure", failed.Text)
                         Assert.Equal("The System ID entered is invalid. Please check the number and try again.", failed.txtFailure.Text)
                         failed.btnClose.PerformClick()
                         Assert.True(failed.IsDisposed)
                         ' btnClose_Click also closes frmMain, which was only hidden, so both
                         ' forms end up disposed.
                         Assert.True(main.IsDisposed)
                     End Sub)
    End Sub

    <Fact>
    Public Sub EnterWithAnEmptySerialAsksForOneAndDismissReturns()
        RunInProgram(Sub()
                         Dim main As frmMain = StartMain("0123456789ABCD")
                         ' Enter is raised through the protected OnKeyPress with character 13, and
                         ' with an empty serial box it shows the message panel.
                         PressEnter(main.txtSerialNumber)
                         Assert.True(main.pnlMsg.Visible)
                         Assert.False(main.pnlApp.Visible)
                         Assert.Equal("Please enter a serial number!", main.lblMsgText.Text)
                         main.btnDismiss.PerformClick()
                         Assert.True(main.pnlApp.Visible)
                         Assert.False(main.pnlMsg.Visible)
                         Assert.False(main.IsDisposed)
                     End Sub)
    End Sub

    <Fact>
    Public Sub CancelClosesTheProgram()
        RunInProgram(Sub()
                         Dim main As frmMain = StartMain("0123456789ABCD")
                         main.btnCancel.PerformClick()
                         Assert.True(main.IsDisposed)
                     End Sub)
    End Sub

    <Fact>
    Public Sub TenMinutesWithoutActivityCloseTheProgram()
        RunInProgram(Sub()
                         Dim main As frmMain = StartMain("0123456789ABCD")
                         ' Pumping for 2.5 seconds lets the inactivity timer tick while the last
                         ' activity is recent, so the form must survive.
                         PumpUntil(Function() main.IsDisposed, 2.5)
                         Assert.False(main.IsDisposed)
                         ' Backdating the last activity by ten minutes makes the next tick close
                         ' the form; up to five seconds of pumping gives that tick time to run.
                         main.timeLastActivity = DateTime.Now.AddMinutes(-10)
                         PumpUntil(Function() main.IsDisposed, 5)
                         Assert.True(main.IsDisposed)
                     End Sub)
    End Sub
End Class
