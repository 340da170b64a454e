''' <summary>
''' Activate asks the activation service, here its stand-in, which always refuses.
''' </summary>
Public Class ActivationTests
    Implements IClassFixture(Of GozerStandIn)

    ''' <summary>
    ''' Fourteen letters and digits, so this ID passes the System ID check; "0123-456789ABC" in the
    ''' first test fails that check because of its hyphen.
    ''' </summary>
    Private Const SystemId As String = "0123456789ABCD"

    <Fact>
    Public Sub ASystemIdThatIsNotFourteenLettersOrDigitsIsRefusedAndDismissReturns()
        ' Start also clears the operations recorded by earlier tests, so Answered only reports
        ' what this test caused.
        GozerStandIn.Start()
        RunInProgram(Sub()
                         Dim main As frmMain = StartMain("0123-456789ABC")
                         Activate(main, "12345678")
                         Assert.Equal("The System ID entered is invalid. Please check the number and try again.", main.lblMsgText.Text)
                         main.btnDismiss.PerformClick()
                         ' Dismissing after an invalid System ID brings the entry panel back and
                         ' keeps the form open, unlike the refusal in the third test.
                         Assert.True(main.pnlApp.Visible)
                         Assert.False(main.IsDisposed)
                     End Sub)
    End Sub

    ''' <summary>
    ''' A serial that starts with a letter loses its first four characters before the check;
    ''' spaces around a typed or pasted serial are trimmed first.
    ''' </summary>
    <Theory>
    <InlineData("12345678")>
    <InlineData("ABCD12345678")>
    <InlineData(" 12345678 ")>
    Public Sub ASerialAlreadyActivatedHereIsRefused(ByVal serial As String)
        GozerStandIn.Start()
        ' KeyTracker writes nothing without HKCR\WINDFile, so the key is created first and removed
        ' in Finally even when an assertion fails.
        MakeWindFile()
        Try
            ' Stores the bare serial; each InlineData form must reduce to it: "ABCD12345678" loses
            ' "ABCD" and " 12345678 " loses its spaces.
            KeyTracker.RegAdd("12345678")
            RunInProgram(Sub()
                             Dim main As frmMain = StartMain(SystemId)
                             Activate(main, serial)
                             Assert.Equal("This product has already been registered on this system.", main.lblMsgText.Text)
                             main.btnDismiss.PerformClick()
                             Assert.True(main.pnlApp.Visible)
                         End Sub)
        Finally
            RemoveWindFile()
        End Try
    End Sub

    <Fact>
    Public Sub ANewSerialIsAskedOfTheServiceWhichRefusesAndDismissEndsTheProgram()
        GozerStandIn.Start()
        RunInProgram(Sub()
                         Dim main As frmMain = StartMain(SystemId)
                         Activate(main, "12345678")
                         Assert.Equal("Activation Failure!", main.Text)
                         Assert.Equal("The Product Serial Number entered is invalid. Please check the number and try again.", main.lblMsgText.Text)
                         ' Answered operations reach the list asynchronously through the process's
                         ' output, so the UI thread pumps until four are logged or five seconds
                         ' pass.
                         PumpUntil(Function() GozerStandIn.Answered().Length >= 4, 5)
                         ' The client calls these operations in this order for a new serial.
                         Assert.Equal(New String() {"isValidSerialNumber", "IsDVRSerialNeeded", "fetchDVRSerial", "ValidateMultipleRegistrations"}, GozerStandIn.Answered())
                         main.btnDismiss.PerformClick()
                         ' Dismissing after a service refusal disposes the main form, which ends
                         ' the program.
                         Assert.True(main.IsDisposed)
                     End Sub)
    End Sub

    <Fact>
    Public Sub WithNoServiceListeningActivateFailsToConnect()
        ' Killing the process leaves nothing on the port, and clearing standIn makes the next
        ' Start launch a fresh one.
        GozerStandIn.Stop()
        RunInProgram(Sub()
                         Dim main As frmMain = StartMain(SystemId)
                         Activate(main, "12345678")
                         Assert.Equal("Activation Failure!", main.Text)
                         Assert.Equal("Sorry, at this time we are unable to connect to the activation service. Please try again later.", main.lblMsgText.Text)
                     End Sub)
    End Sub
End Class
