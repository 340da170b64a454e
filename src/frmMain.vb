Imports System.Data.SqlClient

''' <summary>
''' Activates a purchased software product on this machine by checking a serial number with a remote
''' activation web service and some direct SQL queries, then saving the returned unlock code. On
''' load the form gives the service proxy its network credentials, reads the system ID and an
''' optional DVR serial from the command line, and localizes every UI string from the installed UI
''' culture. Pressing Activate or Enter runs StartProcedure: local format checks, remote validity
''' and registration-limit checks, a network check and a software-type lookup, then
''' processModProdType gets or creates a master registration record and fetches the unlock code.
''' timerProg moves a progress bar, and once it is full the unlock code held in myUnlockCode is
''' written to the registry and the success form opens. Every error goes through msgPanel, which
''' stores the message type in a hidden label so dismissMsgPanel can either return to the input
''' panel or close the form.
''' </summary>
Public Class frmMain
    ''' <summary>
    ''' Shared flag set to True by StartProcedure only after My.Computer.Network reports a
    ''' connection.
    ''' </summary>
    Private Shared werePluggedIn As Boolean
    Private Shared weHaveNet As Boolean
    ''' <summary>
    ''' Message kinds shown in pnlMsg; the numeric value is stored as text in lblMSGID so that
    ''' dismissMsgPanel can tell failure (closes the form) from donothing (returns to the input
    ''' panel).
    ''' </summary>
    Public Enum msgTypes
        failure = 1
        donothing = 2
    End Enum
    Public pingIP As String = "landatia.net"
    ''' <summary>
    ''' Error texts start in English and are replaced by the setUITo methods at load;
    ''' cAlreadyRegistered is not reassigned by any of those methods, so it keeps this text in every
    ''' language.
    ''' </summary>
    Public cSysIDError As String = "The System ID entered is invalid. Please check the number and try again."
    Public cSerialError As String = "The Product Serial Number entered is invalid. Please check the number and try again."
    Public cDVRSerError As String = "The DVR Serial Number entered is invalid. Please check the number and try again."
    Public cLimitExceeded As String = "Sorry, it appears that your registration limit has been exceeded for this product."
    Public cAlreadyRegistered As String = "This product has already been registered on this system."
    Public cUnableToConnect As String = "Sorry, at this time we are unable to connect to the activation service. Please try again later."
    ''' <summary>
    ''' Overwritten by weHaveFailed with the specific failure text just before the failure form is
    ''' shown.
    ''' </summary>
    Public FailureErrorMessage As String = "Unknown Error Occured"

    ''' <summary>
    ''' Localizable UI texts; each setUITo method reassigns them and then pushes them onto this
    ''' form, frmSuccess and frmFailed.
    ''' </summary>
    Public strBtnActivate As String = "Activate"
    Public strBtnCancel As String = "Cancel"
    Public strTxtMessage As String = "Please enter the Serial Number that was provided with your software purchase."
    Public strLblSer As String = "Serial Number:"
    Public strFrmMainTitle As String = "Activation"
    Public strFrmFailure As String = "Activation Failure"
    Public strBtnClose As String = "Close"
    Public strSuccess As String = "Success!"
    Public strBtnFinish As String = "Finish"
    Public strLblNotice As String = "You have successfully activated the "
    Public strTxtApply As String = "You must click the ""Apply"" button to save this activation."
    Public strMsgBoxSerial As String = "Please enter a serial number!"
    Public strMsgBoxSerialTitle As String = "Missing serial Number"
    Public strMsgBoxInvalidSysIDTitle As String = "Invalid SystemID"
    Public strMsgBoxNetworkUnav As String = "Network is currently unavailable. Please check your internet settings or contact your Network Administrator."
    Public strMsgBoxNetworkUnavTitle As String = "Network unplugged"
    Public strMsgBoxInternetUnav As String = "Internet is currently unavailable. Please check your internet settings."
    Public strMsgBoxInternetUnavTitle As String = "Cannot access internet"
    Public strInputBoxDVRSerial As String = "Please enter your DVR Serial Number"
    Public strInputBoxDVRSerialTitle As String = "DVR Serial"

    ''' <summary>
    ''' Upgrade product names, reassigned per language by the setUITo methods.
    ''' </summary>
    Public c4CHUpgradeString As String = "4 Channel Hybrid Upgrade"
    Public c16CHUpgradeString As String = "16 Channel Hybrid Upgrade"
    ''' <summary>
    ''' Inactivity clock read by timerAutoQuit_Tick; it is reset on load and by the Activate button,
    ''' but not by pressing Enter in the serial box.
    ''' </summary>
    Public timeLastActivity As DateTime
    ''' <summary>
    ''' Set to True by getMyDVRSerial when fewer than two command-line arguments were given;
    ''' StartProcedure may clear it after asking the service, and the process methods prompt for a
    ''' DVR serial only while it is still True and no master record exists.
    ''' </summary>
    Public dvrSerialNeeded As Boolean = False
    ''' <summary>
    ''' Product identifier recorded by the process methods just before they request a
    ''' product-specific key.
    ''' </summary>
    Public mySWID As CommonCode.SWIDs
    ''' <summary>
    ''' Unlock code returned by the service; timerProg_Tick writes whatever this holds when the
    ''' progress bar reaches its maximum, so it must be assigned before the bar fills.
    ''' </summary>
    Public myUnlockCode As String = ""
    ''' <summary>
    ''' In StartProcedure this holds the software type returned by the service, as text, and is
    ''' passed on as processModProdType's Integer myMID; processModProdType declares its own local
    ''' of the same name, so the master record ID it obtains never reaches this field.
    ''' </summary>
    Public myPublicMID As String = ""
    ''' <summary>
    ''' Web service proxy through which every remote call is made; frmMain_Load assigns its
    ''' Credentials before any call can run.
    ''' </summary>
    Dim myGozer As WebReference.Gozer = New WebReference.Gozer
    ''' <summary>
    ''' Copy of the DVR serial as StartProcedure saw it at the start of the run.
    ''' </summary>
    Dim myDVRSN As String
    ''' <summary>
    ''' DVR serial from the second command-line argument or the built-in default; StartProcedure may
    ''' replace the default with one fetched from the service, and processModProdType reads it
    ''' directly.
    ''' </summary>
    Dim theDVRSerial As String

    ''' <summary>
    ''' Closing the form ends the activation without writing anything.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub
    ''' <summary>
    ''' Resets the inactivity clock before running the activation, so timerAutoQuit measures its ten
    ''' minutes from this click.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        timeLastActivity = Date.Now
        StartProcedure()
    End Sub
    ''' <summary>
    ''' Runs the activation checks in a fixed order: serial present, serial normalized and checked
    ''' remotely, DVR-serial need resolved, system ID format, local reuse, remote registration
    ''' limits, network presence, software type, and finally the hand-off to processModProdType.
    ''' Each failed check shows msgPanel and leaves the method, so later checks and all service
    ''' writes are skipped. Failures of type donothing return the user to the input panel, while
    ''' failure-type messages close the form when dismissed.
    ''' </summary>
    Public Sub StartProcedure()
        ' Anchored pattern for the system ID: exactly 14 ASCII letters or digits. For example
        ' "AB12CD34EF56GH" matches, while a 13-character value, a 15-character value or one
        ' containing a dash does not.
        Dim pattern As New System.Text.RegularExpressions.Regex("^[a-zA-Z0-9]{14}$")
        Dim mySysIDPassesRegex As Boolean = False
        Dim validSerial As Boolean
        Dim mySerial As String
        Dim leftSerial As String
        Dim errInfo As String = ""
        Dim mySecurityStatus As String = ""
        Dim myDVRSerial As String = ""
        Dim result As Integer

        ' ##################################################################################################################
        ' Do our local checks on the input fields.
        ' ##################################################################################################################

        myDVRSerial = getMyDVRSerial()
        ' getMyDVRSerial, called just above, sets theDVRSerial and dvrSerialNeeded from the
        ' command line before any check below reads them.
        myDVRSN = myDVRSerial
        ' Only a completely empty box is rejected here; the trimming happens afterwards, so text
        ' made only of spaces gets past this check.
        If txtSerialNumber.Text = "" Then
            Call msgPanel(strMsgBoxSerial, msgTypes.donothing)
            Exit Sub
        Else
            mySerial = txtSerialNumber.Text
            mySerial = mySerial.Trim()
            ' The first character decides below whether the serial carries a four-character
            ' prefix.
            leftSerial = Strings.Left(mySerial, 1)

            Try
                ' Assigning a String to an Integer uses Visual Basic's implicit conversion, which
                ' throws when the character is not a digit, and the Catch then strips the first
                ' four characters. For example "ABCD12345678" becomes "12345678", while
                ' "512345678" is kept whole.
                Dim myNum As Integer = leftSerial
            Catch ex As Exception
                mySerial = mySerial.Remove(0, 4)
            End Try

            Try
                ' The service's validity answer is stored here but only acted on after the
                ' registration and network checks below; an exception from the call shows the
                ' failure panel, which closes the form when dismissed.
                validSerial = myGozer.isValidSerialNumber(mySerial)
            Catch ex As Exception
                Call msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try

            ' When no DVR serial came from the command line, the service is asked whether this
            ' product serial still needs one; if it does not, the flag is cleared so the process
            ' methods will not prompt for it.
            If dvrSerialNeeded Then
                If Not myGozer.IsDVRSerialNeeded(mySerial) Then
                    dvrSerialNeeded = False
                    ' Only the built-in default from getMyDVRSerial is replaced with the DVR
                    ' serial the service holds for this product serial; a serial passed on the
                    ' command line is kept.
                    If theDVRSerial = "8938BEA5D7A153" Then
                        theDVRSerial = myGozer.fetchDVRSerial(mySerial)
                    End If
                End If
            End If

            ' txtSysID is filled from the first command-line argument at load; the placeholder
            ' "nopass" written by getMySysID has only six characters, so it always fails this
            ' pattern.
            mySysIDPassesRegex = pattern.IsMatch(txtSysID.Text)
            If mySysIDPassesRegex = False Then
                Call msgPanel(cSysIDError, msgTypes.donothing)
                Exit Sub
            Else
                ' Serials recorded locally through KeyTracker.RegAdd by processModProdType are
                ' turned away here before any further service call, and the progress timer and bar
                ' are reset first so no unlock code can be written.
                If Me.IsSerialNumberAlreadyUsed(mySerial) Then
                    timerProg.Stop()
                    pgGozer.Value = 0
                    Call msgPanel(cAlreadyRegistered, msgTypes.donothing)
                    Exit Sub
                Else
                    ' Remote registration check returning 0 for a serial it rejects, 2 when the
                    ' registration limit is reached and 1 when registration may go on; the ElseIf
                    ' for 1 is empty, so every value other than 0 and 2 continues to the network
                    ' check.
                    result = myGozer.ValidateMultipleRegistrations(mySerial, txtSysID.Text)
                    If result = 0 Then 'bad registration
                        timerProg.Stop()
                        pgGozer.Value = 0
                        Call msgPanel(cSerialError, msgTypes.failure)
                        Exit Sub
                    ElseIf result = 2 Then 'fine, but exceeded registration limit
                        timerProg.Stop()
                        pgGozer.Value = 0
                        Call msgPanel(cLimitExceeded, msgTypes.failure)
                        Exit Sub
                    ElseIf result = 1 Then 'all ok

                    End If


                    ' My.Computer.Network.IsAvailable only reports whether some network connection
                    ' is up; it does not show that the activation service can be reached.
                    If My.Computer.Network.IsAvailable Then
                        werePluggedIn = True
                    Else
                        Call logThisActivationAttempt(False, True, False, errInfo, mySecurityStatus, myDVRSerial)
                        Call msgPanel(strMsgBoxNetworkUnav, msgTypes.donothing)
                        Exit Sub
                    End If

                    ' Uses the validity answer fetched earlier; an invalid serial gets a donothing
                    ' panel so the user can correct it and try again.
                    If validSerial = False Then
                        Call msgPanel(cSerialError, msgTypes.donothing)
                        Exit Sub
                    Else
                        Dim intTypeS As Integer = 0

                        Try
                            ' The software type is requested twice, once to reject an empty answer
                            ' and once to read it; Trim and the implicit conversion to Integer
                            ' mean an answer such as " 3 " becomes 3, while a non-numeric answer
                            ' throws inside this Try and shows the unable-to-connect message.
                            If myGozer.getSoftwareType(mySerial) = "" Then
                                Call msgPanel(cUnableToConnect, msgTypes.failure)
                                Exit Sub
                            End If
                            intTypeS = myGozer.getSoftwareType(mySerial).Trim()

                        Catch ex As Exception
                            Call msgPanel(cUnableToConnect, msgTypes.failure)
                            Exit Sub
                        End Try

                        ' Stored as text, then converted back to Integer by processModProdType's
                        ' myMID parameter; for example 3 becomes "3" and then 3 again.
                        myPublicMID = intTypeS.ToString()

                        processModProdType(mySerial, myPublicMID)

                    End If
                End If
            End If
        End If

    End Sub
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub
    Private Function GetMySecurityStatus() As String
        Dim mySecurityStatus As String = ""


        Return mySecurityStatus
    End Function
    ''' <summary>
    ''' Prepares the form before it is shown: binds My.User to the Windows user, starts the
    ''' inactivity clock, gives the service proxy its credentials, loads the system ID, and finally
    ''' localizes the UI.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        My.User.InitializeWithWindowsUser()
        timeLastActivity = Date.Now
        Dim user As String = "gozeruser"
        Dim password As String = "YOUR_PASSWORD"
        Dim domain As String = "FENBEREX"
        Dim myWebCredentials As System.Net.NetworkCredential
        txtSerialNumber.Focus()

        ' The proxy must carry these network credentials before any service call in StartProcedure
        ' or the process methods.
        myWebCredentials = New System.Net.NetworkCredential(user, password, domain)
        myGozer.Credentials = myWebCredentials
        ' getMySysID runs before the language is chosen below, so a missing system-ID argument
        ' shows the English default text of cSysIDError and opens the failure form during load.
        txtSysID.Text = getMySysID()

        ' Three-letter ISO language name of the installed UI culture; French, German and Dutch are
        ' each tested under both of their three-letter codes, and any language not listed keeps
        ' the English field defaults and the controls' existing text.
        Dim myLanguage As String = My.Computer.Info.InstalledUICulture.ThreeLetterISOLanguageName

        If myLanguage = "eng" Then
            setUIToEnglish()
        End If

        If myLanguage = "fre" Then
            setUIToFrench()
        End If

        If myLanguage = "fra" Then
            setUIToFrench()
        End If

        If myLanguage = "spa" Then
            setUIToSpanish()
        End If

        If myLanguage = "ita" Then
            setUIToItalian()
        End If

        If myLanguage = "ger" Then
            setUIToGerman()
        End If

        If myLanguage = "deu" Then
            setUIToGerman()
        End If

        If myLanguage = "por" Then
            setUIToPortugeuse()
        End If

        If myLanguage = "dut" Then
            setUIToDutch()
        End If

        If myLanguage = "nld" Then
            setUIToDutch()
        End If

    End Sub
    ''' <summary>
    ''' Advances the bar by 10 per tick; ProgressBar.Increment stops at Maximum, so the equality
    ''' test is eventually met, and on that tick the unlock code is written and the success form
    ''' opened. Because the service calls run on the UI thread, ticks are only handled once the
    ''' calling method returns or a modal dialog is pumping messages; every failure path that calls
    ''' timerProg.Stop prevents the write.
    ''' </summary>
    Private Sub timerProg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerProg.Tick

        If pgGozer.Value = pgGozer.Maximum Then
            timerProg.Stop()

            'Write the unlock code to registry.
            Call writeUnlockCodeToRegistry(myUnlockCode)

            ' The auto-quit timer is stopped so the form is not closed under the success form.
            timerAutoQuit.Stop()
            frmSuccess.Show()
        Else
            pgGozer.Increment(10)
        End If


    End Sub
    ''' <summary>
    ''' Returns the first command-line argument as the system ID; when it is missing or empty, the
    ''' method returns "nopass" and shows both the failure form and the failure panel.
    ''' </summary>
    Private Function getMySysID() As String
        Dim mySysID As String = ""
        If My.Application.CommandLineArgs.Count > 0 Then
            If Not My.Application.CommandLineArgs.Item(0) = "" Then
                mySysID = My.Application.CommandLineArgs.Item(0)
            Else

                mySysID = "nopass"
                Call weHaveFailed(cSysIDError)
                Call msgPanel(cSysIDError, msgTypes.failure)
            End If
        Else
            mySysID = "nopass"
            Call weHaveFailed(cSysIDError)
            Call msgPanel(cSysIDError, msgTypes.failure)
        End If


        Return mySysID

    End Function
    ''' <summary>
    ''' Uses the second command-line argument when it is present and not empty; with fewer than two
    ''' arguments it returns the built-in default and sets dvrSerialNeeded. Every call reassigns
    ''' both values, so calling it again after StartProcedure has fetched a DVR serial from the
    ''' service restores the default and sets the flag back to True. With two arguments whose second
    ''' is empty, theDVRSerial and the flag are left as they were.
    ''' </summary>
    Private Function getMyDVRSerial() As String
        Dim defaultSerial As String
        defaultSerial = "8938BEA5D7A153"

        If My.Application.CommandLineArgs.Count > 1 Then
            If Not My.Application.CommandLineArgs.Item(1) = "" Then
                theDVRSerial = My.Application.CommandLineArgs.Item(1)
            End If
        Else
            theDVRSerial = defaultSerial
            dvrSerialNeeded = True
        End If

        Return theDVRSerial

    End Function
    ''' <summary>
    ''' Maps the Name value under HKCU\Software\DVR\InstallInfo to a short brand code, and any name
    ''' not among the four listed becomes "other"; all three subkeys and the Name value must exist
    ''' for the chained OpenSubKey calls and ToString to succeed.
    ''' </summary>
    Private Function getMyDVRBrand() As String
        Dim myBrand As String = ""
        Dim tmpString As String = ""
        Dim RegProductInfo As Microsoft.Win32.RegistryKey

        RegProductInfo = My.Computer.Registry.CurrentUser.OpenSubKey("Software").OpenSubKey("DVR").OpenSubKey("InstallInfo")
        tmpString = RegProductInfo.GetValue("Name").ToString
        RegProductInfo.Close()

        Select Case tmpString
            Case "Landatia Server"
                myBrand = "oe"
            Case "Fusion Server"
                myBrand = "hw"
            Case "Obmefen Server"
                myBrand = "tais"
            Case "Dalvatix Software"
                myBrand = "secu"
            Case Else
                myBrand = "other"
        End Select

        Return myBrand
    End Function
    ''' <summary>
    ''' Hands the unlock code to two registry helpers that each return an Integer status; the
    ''' product serial is saved only when the first helper returns 0. The parameter has the same
    ''' name as the form field, and timerProg_Tick passes that field in.
    ''' </summary>
    Private Sub writeUnlockCodeToRegistry(ByVal myUnlockCode As String)

        Dim FirstRegStatus As Integer = RegRWHelperFunctions.AddRegInfoW(myUnlockCode)
        Dim SecondRegStatus As Integer = RegRWHelperFunctions.AddRegInfo(myUnlockCode)
        If FirstRegStatus = 0 Then
            Call writeSerialToRegistry(txtSerialNumber.Text)
        End If
        If SecondRegStatus <> 0 Then
        End If
    End Sub
    Private Sub writeSerialToRegistry(ByVal iSerial As String)
    End Sub
    ''' <summary>
    ''' Asks KeyTracker whether this serial is already recorded; processModProdType records serials
    ''' with KeyTracker.RegAdd after a successful key fetch.
    ''' </summary>
    Private Function IsSerialNumberAlreadyUsed(ByVal iSerial As String) As Boolean
        Return KeyTracker.IsExist(iSerial)
    End Function
    ''' <summary>
    ''' Hides the main form and moves it off-screen, stores the message for the failure form, then
    ''' shows and focuses frmFailed.
    ''' </summary>
    Private Sub weHaveFailed(ByVal failureMessage As String)
        Me.Hide()
        Me.Location = New Point(-500, -500)
        Me.FailureErrorMessage = failureMessage
        frmFailed.Show()
        frmFailed.Focus()
        ' Calling getMyDVRSerial here also resets theDVRSerial and dvrSerialNeeded as that method
        ' describes.
        Call logThisActivationAttempt(False, False, False, txtSysID.Text, txtSerialNumber.Text, getMyDVRSerial())
        Exit Sub
    End Sub
    Private Sub logThisActivationAttempt(ByVal successStatus As Boolean, ByVal networkErrorStatus As Boolean, ByVal internetErrorStatus As Boolean, ByVal mySysID As String, ByVal mySerialNumber As String, ByVal myDVRSerial As String)

        Exit Sub
    End Sub
    ''' <summary>
    ''' Obtains the unlock code for the serial. It first asks whether a master registration record
    ''' exists. Without one, it may prompt for a DVR serial and then creates the record. With one,
    ''' it reuses any unlock code the service already holds for this system ID. Otherwise it
    ''' requests a new key with the caller's public IP. The timer is started at the outset so the
    ''' bar fills and the code is written after this method returns.
    ''' </summary>
    Private Sub processModProdType(ByVal mySerial As String, ByVal myMID As Integer)

        Dim regMasterRecord As Boolean
        ' Local that hides the form field of the same name; the master record ID is used only
        ' inside this method.
        Dim myPublicMID As String
        ' Reads the field directly instead of calling getMyDVRSerial, so a DVR serial that
        ' StartProcedure fetched from the service is kept.
        Dim myDVRSerial As String = theDVRSerial
        Dim publicIP As String

        pgGozer.Visible = True
        timerProg.Start()

        Try
            ' Any exception from the service stops the timer and resets the bar so no unlock code
            ' is written, then shows the failure panel.
            regMasterRecord = myGozer.checkForRegMasterRecord(mySerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If regMasterRecord = False Then

            ' The DVR serial is asked for only when creating a new master record and none was
            ' supplied on the command line or found by the service.
            If dvrSerialNeeded Then
                timerProg.Stop()
                Me.Hide()
                ' InputBox returns an empty string on Cancel or empty input, and one second
                ' attempt is offered; the timer is paused while the form is hidden so the bar
                ' cannot fill during the prompt.
                myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                If myDVRSerial = "" Then
                    Me.Hide()
                    myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                    If myDVRSerial = "" Then
                        timerProg.Stop()
                        pgGozer.Value = 0
                        msgPanel(cDVRSerError, msgTypes.failure)
                    Else
                        ' A DVR serial given at this second prompt is sent to the service with
                        ' writeDVRSerial before the progress bar resumes.
                        myGozer.writeDVRSerial(myDVRSerial, mySerial)
                        Me.Show()
                        timerProg.Start()
                    End If
                Else
                    Me.Show()
                    timerProg.Start()
                End If

            End If

            Try
                ' Creating the master record returns its ID, which is later passed to GetKeyByMID.
                myPublicMID = myGozer.createSWRegMasterRecord(myDVRSerial, mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try

        Else
            Dim testMyUnlockCode As String

            Try
                ' An existing master record is looked up by serial to obtain its ID.
                myPublicMID = myGozer.getSWRegMasterRecordID(mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try

            ' The service answers "NO" when it has no unlock code stored for this record and
            ' system ID; in that case the empty branch falls through to request a fresh key below.
            testMyUnlockCode = myGozer.getUnlockCode(myPublicMID, txtSysID.Text)
            If testMyUnlockCode = "NO" Then
            Else
                ' A stored code is reused as is: the serial is recorded locally and the method
                ' returns while the timer keeps running, so the bar fills and this code is
                ' written.
                myUnlockCode = testMyUnlockCode
                KeyTracker.RegAdd(mySerial)
                Exit Sub
            End If
        End If

        Try
            ' The public IP as seen by the service is sent along with the key request.
            publicIP = myGozer.getPublicIP()
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        Try
            ' Passes the box text as typed, not the trimmed and prefix-stripped mySerial used by
            ' the earlier checks, together with the software type, the master record ID and the
            ' DVR serial.
            myUnlockCode = myGozer.GetKeyByMID(txtSysID.Text, myMID, publicIP, txtSerialNumber.Text, myPublicMID, myDVRSerial)
        Catch ex As Exception
            'unable to connect - display error
            timerProg.Stop()
            pgGozer.Value = 0
            ' Shows the exception text and stack trace in a message box before the localized
            ' failure panel.
            MsgBox(ex.Message + ex.StackTrace)
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try


        ' Recording the serial makes IsSerialNumberAlreadyUsed reject it on the next run.
        KeyTracker.RegAdd(mySerial)
    End Sub
    Private Sub processHNVR4(ByVal mySerial As String)

    End Sub
    ''' <summary>
    ''' Same steps as processModProdType up to the master record ID, but it reads the DVR serial
    ''' through getMyDVRSerial, and after the ID it checks the registration limit with the service.
    ''' It then sets mySWID, requests a product-specific key with an empty second argument, and logs
    ''' the attempt. A DVR serial entered at the prompts is not written back to the service, and the
    ''' serial is not added to KeyTracker.
    ''' </summary>
    Private Sub processHNVR16(ByVal mySerial As String)
        Dim myDVRSerial As String = getMyDVRSerial()
        Dim regMasterRecord As Boolean
        Dim myPublicMID As String
        Dim hasThresholdExceeded As Boolean
        pgGozer.Visible = True
        timerProg.Start()

        Try
            regMasterRecord = myGozer.checkForRegMasterRecord(mySerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If regMasterRecord = False Then
            If dvrSerialNeeded Then
                timerProg.Stop()
                Me.Hide()
                myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)

                If myDVRSerial = "" Then
                    Me.Hide()
                    myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                    If myDVRSerial = "" Then
                        timerProg.Stop()
                        pgGozer.Value = 0
                        msgPanel(cDVRSerError, msgTypes.failure)
                    Else
                        Me.Show()
                        timerProg.Start()
                    End If
                    
                Else
                    Me.Show()
                    timerProg.Start()
                End If
            End If

            Try
                myPublicMID = myGozer.createSWRegMasterRecord(myDVRSerial, mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        Else
            Try
                myPublicMID = myGozer.getSWRegMasterRecordID(mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        End If

        Try
            ' The limit is checked against the master record ID just created or found; an exceeded
            ' limit stops the timer and resets the bar so no code is written.
            hasThresholdExceeded = myGozer.isSWRegLimitExceeded(mySerial, myPublicMID)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If hasThresholdExceeded Then
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cLimitExceeded, msgTypes.failure)
            Exit Sub
        End If

        ' mySWID is set only once the limit check has passed.
        mySWID = CommonCode.SWIDs.HNVR16
        Dim publicIP As String
        Try
            publicIP = myGozer.getPublicIP()
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try
        Try

            myUnlockCode = myGozer.getHNVR16Key(txtSysID.Text, "", publicIP, txtSerialNumber.Text, myPublicMID, myDVRSerial)

        Catch ex As Exception

            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        logThisActivationAttempt(True, False, False, txtSysID.Text, txtSerialNumber.Text, myDVRSerial)
    End Sub
    ''' <summary>
    ''' Same steps as processHNVR16, with mySWID set to TNVR4 and the key requested through
    ''' getTNVR4Key; a failed key request also shows the exception text and stack trace.
    ''' </summary>
    Private Sub processTNVR4(ByVal mySerial As String)
        Dim myDVRSerial As String = getMyDVRSerial()
        Dim regMasterRecord As Boolean
        Dim myPublicMID As String
        Dim hasThresholdExceeded As Boolean
        pgGozer.Visible = True
        timerProg.Start()

        Try
            regMasterRecord = myGozer.checkForRegMasterRecord(mySerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If regMasterRecord = False Then
            If dvrSerialNeeded Then
                timerProg.Stop()
                Me.Hide()
                myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                If myDVRSerial = "" Then
                    Me.Hide()
                    myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                    If myDVRSerial = "" Then
                        timerProg.Stop()
                        pgGozer.Value = 0
                        msgPanel(cDVRSerError, msgTypes.failure)
                    Else
                        Me.Show()
                        timerProg.Start()
                    End If
                Else
                    Me.Show()
                    timerProg.Start()
                End If
            End If

            Try
                myPublicMID = myGozer.createSWRegMasterRecord(myDVRSerial, mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        Else
            Try
                myPublicMID = myGozer.getSWRegMasterRecordID(mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        End If
        Try
            hasThresholdExceeded = myGozer.isSWRegLimitExceeded(mySerial, myPublicMID)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If hasThresholdExceeded Then
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cLimitExceeded, msgTypes.failure)
            Exit Sub
        End If

        mySWID = CommonCode.SWIDs.TNVR4
        Dim publicIP As String
        Try
            publicIP = myGozer.getPublicIP()
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        Try
            myUnlockCode = myGozer.getTNVR4Key(txtSysID.Text, "", publicIP, txtSerialNumber.Text, myPublicMID, myDVRSerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            MsgBox(ex.Message + ex.StackTrace)
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try
        logThisActivationAttempt(True, False, False, txtSysID.Text, txtSerialNumber.Text, myDVRSerial)
    End Sub
    ''' <summary>
    ''' Same steps as processHNVR16, with mySWID set to TNVR16 and the key requested through
    ''' getTNVR16Key.
    ''' </summary>
    Private Sub processTNVR16(ByVal mySerial As String)
        Dim myDVRSerial As String = getMyDVRSerial()
        Dim regMasterRecord As Boolean
        Dim myPublicMID As String
        Dim hasThresholdExceeded As Boolean
        pgGozer.Visible = True
        timerProg.Start()

        Try
            regMasterRecord = myGozer.checkForRegMasterRecord(mySerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If regMasterRecord = False Then
            If dvrSerialNeeded Then
                timerProg.Stop()
                Me.Hide()
                myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                If myDVRSerial = "" Then
                    Me.Hide()
                    myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                    If myDVRSerial = "" Then
                        timerProg.Stop()
                        pgGozer.Value = 0
                        msgPanel(cDVRSerError, msgTypes.failure)
                    Else
                        Me.Show()
                        timerProg.Start()
                    End If
                Else
                    Me.Show()
                    timerProg.Start()
                End If
            End If

            Try
                myPublicMID = myGozer.createSWRegMasterRecord(myDVRSerial, mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        Else
            Try
                myPublicMID = myGozer.getSWRegMasterRecordID(mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        End If
        Try
            hasThresholdExceeded = myGozer.isSWRegLimitExceeded(mySerial, myPublicMID)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0

            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If hasThresholdExceeded Then
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cLimitExceeded, msgTypes.failure)
            Exit Sub
        End If

        mySWID = CommonCode.SWIDs.TNVR16
        Dim publicIP As String
        Try
            publicIP = myGozer.getPublicIP()
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try
        Try
            myUnlockCode = myGozer.getTNVR16Key(txtSysID.Text, "", publicIP, txtSerialNumber.Text, myPublicMID, myDVRSerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try
        logThisActivationAttempt(True, False, False, txtSysID.Text, txtSerialNumber.Text, myDVRSerial)
    End Sub
    ''' <summary>
    ''' Same steps as processHNVR16, with mySWID set to ONVR4 and the key requested through
    ''' getONVR4Key.
    ''' </summary>
    Private Sub processONVR4(ByVal mySerial As String)
        Dim myDVRSerial As String = getMyDVRSerial()
        Dim regMasterRecord As Boolean
        Dim myPublicMID As String
        Dim hasThresholdExceeded As Boolean
        pgGozer.Visible = True
        timerProg.Start()

        Try
            regMasterRecord = myGozer.checkForRegMasterRecord(mySerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If regMasterRecord = False Then
            If dvrSerialNeeded Then
                timerProg.Stop()
                Me.Hide()
                myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)

                If myDVRSerial = "" Then
                    Me.Hide()
                    myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                    If myDVRSerial = "" Then
                        timerProg.Stop()
                        pgGozer.Value = 0
                        msgPanel(cDVRSerError, msgTypes.failure)
                    Else
                        Me.Show()
                        timerProg.Start()
                    End If
                Else
                    Me.Show()
                    timerProg.Start()
                End If
            End If

            Try
                myPublicMID = myGozer.createSWRegMasterRecord(myDVRSerial, mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        Else
            Try
                myPublicMID = myGozer.getSWRegMasterRecordID(mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        End If
        Try
            hasThresholdExceeded = myGozer.isSWRegLimitExceeded(mySerial, myPublicMID)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If hasThresholdExceeded Then
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cLimitExceeded, msgTypes.failure)
            Exit Sub
        End If

        mySWID = CommonCode.SWIDs.ONVR4
        Dim publicIP As String
        Try
            publicIP = myGozer.getPublicIP()
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try
        Try
            myUnlockCode = myGozer.getONVR4Key(txtSysID.Text, "", publicIP, txtSerialNumber.Text, myPublicMID, myDVRSerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0

            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try
        logThisActivationAttempt(True, False, False, txtSysID.Text, txtSerialNumber.Text, myDVRSerial)
    End Sub
    ''' <summary>
    ''' Same steps as processHNVR16, with mySWID set to ONVR16 and the key requested through
    ''' getONVR16Key.
    ''' </summary>
    Private Sub processONVR16(ByVal mySerial As String)
        Dim myDVRSerial As String = getMyDVRSerial()
        Dim regMasterRecord As Boolean
        Dim myPublicMID As String
        Dim hasThresholdExceeded As Boolean
        pgGozer.Visible = True
        timerProg.Start()

        Try
            regMasterRecord = myGozer.checkForRegMasterRecord(mySerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If regMasterRecord = False Then
            If dvrSerialNeeded Then
                timerProg.Stop()
                Me.Hide()
                myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                If myDVRSerial = "" Then
                    Me.Hide()
                    myDVRSerial = InputBox(strInputBoxDVRSerial, strInputBoxDVRSerialTitle)
                    If myDVRSerial = "" Then
                        timerProg.Stop()
                        pgGozer.Value = 0
                        msgPanel(cDVRSerError, msgTypes.failure)
                    Else
                        Me.Show()
                        timerProg.Start()
                    End If
                Else
                    Me.Show()
                    timerProg.Start()
                End If
            End If

            Try
                myPublicMID = myGozer.createSWRegMasterRecord(myDVRSerial, mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        Else
            Try
                myPublicMID = myGozer.getSWRegMasterRecordID(mySerial)
            Catch ex As Exception
                timerProg.Stop()
                pgGozer.Value = 0
                msgPanel(cUnableToConnect, msgTypes.failure)
                Exit Sub
            End Try
        End If
        Try
            hasThresholdExceeded = myGozer.isSWRegLimitExceeded(mySerial, myPublicMID)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try

        If hasThresholdExceeded Then
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cLimitExceeded, msgTypes.failure)
            Exit Sub
        End If

        mySWID = CommonCode.SWIDs.ONVR16
        Dim publicIP As String
        Try
            publicIP = myGozer.getPublicIP()
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try
        Try
            myUnlockCode = myGozer.getONVR16Key(txtSysID.Text, "", publicIP, txtSerialNumber.Text, myPublicMID, myDVRSerial)
        Catch ex As Exception
            timerProg.Stop()
            pgGozer.Value = 0
            msgPanel(cUnableToConnect, msgTypes.failure)
            Exit Sub
        End Try
        logThisActivationAttempt(True, False, False, txtSysID.Text, txtSerialNumber.Text, myDVRSerial)
    End Sub
    ''' <summary>
    ''' Reassigns every localized field to English and pushes the texts onto this form and the
    ''' default instances of frmSuccess and frmFailed; some texts differ from the field
    ''' initializers, such as the network-unavailable message, so what appears depends on whether
    ''' this method ran.
    ''' </summary>
    Public Sub setUIToEnglish()
        cSysIDError = "The System ID entered is invalid. Please check the number and try again."
        cSerialError = "The Product Serial Number entered is invalid. Please check the number and try again."
        cDVRSerError = "The DVR Serial Number entered is invalid. Please check the number and try again."
        cLimitExceeded = "Sorry, it appears that your registration limit has been exceeded for this product."
        cUnableToConnect = "Sorry, at this time we are unable to connect to the activation service. Please try again later."
        FailureErrorMessage = "Unknown Error Occured"
        strBtnActivate = "Activate"
        strBtnCancel = "Cancel"
        strTxtMessage = "Please enter the Serial Number that was provided with your software purchase."
        strLblSer = "Serial Number:"
        strFrmMainTitle = "Activation"
        strFrmFailure = "Activation Failure"
        strBtnClose = "Close"
        strSuccess = "Success!"
        strBtnFinish = "Finish"
        strLblNotice = "You have successfully activated the "
        strTxtApply = "You must click the ""Apply"" button to save this activation."
        strMsgBoxSerial = "Please enter a serial number!"
        strMsgBoxSerialTitle = "Missing serial Number"
        strMsgBoxInvalidSysIDTitle = "Invalid SystemID"
        strMsgBoxNetworkUnav = "Network is currently unavailable. Please check that your network cable is plugged in."
        strMsgBoxNetworkUnavTitle = "Network unplugged"
        strMsgBoxInternetUnav = "Internet is currently unavailable. Please check your internet settings."
        strMsgBoxInternetUnavTitle = "Cannot access internet"
        strInputBoxDVRSerial = "Please enter your DVR Serial Number"
        strInputBoxDVRSerialTitle = "DVR Serial"
        c4CHUpgradeString = "4 Channel Hybrid Upgrade"
        c16CHUpgradeString = "16 Channel Hybrid Upgrad"

        'Form Controls
        btnStart.Text = strBtnActivate
        btnCancel.Text = strBtnCancel
        txtMessage.Text = strTxtMessage
        lblSer.Text = strLblSer
        Me.Text = strFrmMainTitle

        'Success Form
        frmSuccess.Text = strSuccess

        'Failure Form
        frmFailed.Text = strFrmFailure
        ' The success and failure forms are labelled here, before they are ever shown, so their
        ' captions already match the chosen language.
        frmFailed.btnClose.Text = strBtnClose

        frmSuccess.btnFinish.Text = strBtnFinish
        frmSuccess.lblNotice.Text = strLblNotice
        frmSuccess.txtApply.Text = strTxtApply

    End Sub
    ''' <summary>
    ''' Spanish version of setUIToEnglish, using the same fields and controls;
    ''' frmSuccess.lblAfterProd is left unchanged, as the sentence ends with the product name.
    ''' </summary>
    Public Sub setUIToSpanish()
        cSysIDError = "La ID de Sistema introducida no es válida. Por favor compruebe el número e inténtelo de nuevo."
        cSerialError = "El Número de Serie de Producto introducido no es válido. Por favor compruebe el número e inténtelo de nuevo."
        cDVRSerError = "El Número de Serie del DVR introducido no es válido. Por favor compruebe el número e inténtelo de nuevo."
        cLimitExceeded = "Lo sentimos, pero el límite de registros para este producto ha sido superado"
        cUnableToConnect = "Lo sentimos, pero en este momento no es posible conectar al servicio de activación. Por favor inténtelo más tarde."
        FailureErrorMessage = "Ha ocurrido un Error Desconocido"
        strBtnActivate = "Activar"
        strBtnCancel = "Cancelar"
        strTxtMessage = "Por favor, introduzca el Número de Serie recibido con su compra del software."
        strLblSer = "Número de Serie:"
        strFrmMainTitle = "Activación"
        strFrmFailure = "Fallo de Activación"
        strBtnClose = "Cerrar"
        strSuccess = "OK"
        strBtnFinish = "Finalizar"
        strLblNotice = "Se ha activado correctamente el "
        strTxtApply = "Debe pulsar en el botón ""Aplicar"" para salvar esta activación."
        strMsgBoxSerial = "¡Por favor, introduzca un Número de Serie!."
        strMsgBoxSerialTitle = "Número de Serie desconocido"
        strMsgBoxInvalidSysIDTitle = "ID de Sistema inválida"
        strMsgBoxNetworkUnav = "La red no está disponible. Por favor compruebe que su cable de red está correctamente conectado."
        strMsgBoxNetworkUnavTitle = "Red Desconectada"
        strMsgBoxInternetUnav = "No hay acceso a Internet. Por favor compruebe sus ajustes de Internet"
        strMsgBoxInternetUnavTitle = "No se puede acceder a Internet."
        strInputBoxDVRSerial = "Por favor, introduzca el Número de Serie de su DVR."
        strInputBoxDVRSerialTitle = "Serie de DVR"
        c4CHUpgradeString = "Actualización para 4 canales Híbridos"
        c16CHUpgradeString = "Actualización para 16 canales Híbridos"

        'Form Controls
        btnStart.Text = strBtnActivate
        btnCancel.Text = strBtnCancel
        txtMessage.Text = strTxtMessage
        lblSer.Text = strLblSer
        Me.Text = strFrmMainTitle

        'Success Form
        frmSuccess.Text = strSuccess

        'Failure Form
        frmFailed.Text = strFrmFailure
        frmFailed.btnClose.Text = strBtnClose

        frmSuccess.btnFinish.Text = strBtnFinish
        frmSuccess.lblNotice.Text = strLblNotice
        frmSuccess.txtApply.Text = strTxtApply

    End Sub
    ''' <summary>
    ''' French version of setUIToEnglish, using the same fields and controls;
    ''' frmSuccess.lblAfterProd is left unchanged.
    ''' </summary>
    Public Sub setUIToFrench()
        cSysIDError = "L'ID système est invalide. Vérifier et essayer de nouveau."
        cSerialError = "Le N° de série du produit est invalide. Vérifier et essayer de nouveau"
        cDVRSerError = "Le N° de série du DVR est invalide. Vérifier et essayer de nouveau"
        cLimitExceeded = "Désolé, il semble que la limite d'enregistrement est dépassée pour ce produit."
        cUnableToConnect = "Désolé, Impossible pour le moment de se connecter au service d'activation. Essayer plus tard."
        FailureErrorMessage = "Erreur inconnue."
        strBtnActivate = "Activer"
        strBtnCancel = "Annuler"
        strTxtMessage = "Merci d'entrer le n° de série fourni lors de l'achat du logiciel."
        strLblSer = "N° de série."
        strFrmMainTitle = "Activation"
        strFrmFailure = "Erreur d'activation"
        strBtnClose = "Fermeture"
        strSuccess = "Succès!"
        strBtnFinish = "Fin"
        strLblNotice = "Vous avez activé avec succès le "
        strTxtApply = "Vous devez presser le bouton ""Appliquer"" pour sauver l'activation."
        strMsgBoxSerial = "Merci d'entrer le n° de série."
        strMsgBoxSerialTitle = "N° de série manquant."
        strMsgBoxInvalidSysIDTitle = "ID système invalide"
        strMsgBoxNetworkUnav = "Réseau indisponible. Vérifier votre connexion réseau."
        strMsgBoxNetworkUnavTitle = "Réseau non connecté."
        strMsgBoxInternetUnav = "Internet indisponible. Vérifier vos paramètres."
        strMsgBoxInternetUnavTitle = "Accès internet impossible."
        strInputBoxDVRSerial = "Merci d'entrer le n° de série du DVR."
        strInputBoxDVRSerialTitle = "N° de série du DVR."
        c4CHUpgradeString = "Mise à jour 4 canaux hybrides"
        c16CHUpgradeString = "Mise à jour 16 canaux hybrides"

        'Form Controls
        btnStart.Text = strBtnActivate
        btnCancel.Text = strBtnCancel
        txtMessage.Text = strTxtMessage
        lblSer.Text = strLblSer
        Me.Text = strFrmMainTitle

        'Success Form
        frmSuccess.Text = strSuccess

        'Failure Form
        frmFailed.Text = strFrmFailure
        frmFailed.btnClose.Text = strBtnClose

        frmSuccess.btnFinish.Text = strBtnFinish
        frmSuccess.lblNotice.Text = strLblNotice
        frmSuccess.txtApply.Text = strTxtApply

    End Sub
    ''' <summary>
    ''' German version of setUIToEnglish; unlike most languages it also fills
    ''' frmSuccess.lblAfterProd because the sentence continues after the product name.
    ''' </summary>
    Public Sub setUIToGerman()
        cSysIDError = "Die System ID ist ungültig. Bitte überprüfen Sie die Eingabe und versuchen Sie es erneut."
        cSerialError = "Die Produkt-Seriennummer ist ungültig. Bitte überprüfen Sie die Eingabe und versuchen Sie es erneut."
        cDVRSerError = "Die DVR-Seriennummer ist ungültig. Bitte überprüfen Sie die Eingabe und versuchen Sie es erneut."
        cLimitExceeded = "Ihr Registrierungs-Limit für diese Produkt ist leider überschritten."
        cUnableToConnect = "Momentan ist eine Verbindung zu dem Aktivierungs-Service nicht möglich. Bitte versuchen Sie es zu einem späteren Zeitpunkt."
        FailureErrorMessage = "Unbekannter Fehler aufgetreten"
        strBtnActivate = "Aktivieren"
        strBtnCancel = "Abbrechen"
        strTxtMessage = "Bitte geben Sie die mitgelieferte Seriennummer ein."
        strLblSer = "Seriennummer:"
        strFrmMainTitle = "Aktivierung"
        strFrmFailure = "Aktivierungsfehler"
        strBtnClose = "Schließen"
        strSuccess = "Erfolgreich!"
        strBtnFinish = "Beenden"
        strLblNotice = "Die Aktivierung für "
        ' Sets the label directly on the success form, so the notice reads lblNotice, then the
        ' product, then this text.
        frmSuccess.lblAfterProd.Text = "war erfolgreich"
        strTxtApply = "Sie müssen auf ""Übernehmen"" klicken, um die Aktivierung zu speichern. "
        strMsgBoxSerial = "Bitte geben Sie eine Seriennummer ein!"
        strMsgBoxSerialTitle = "Keine Seriennummer"
        strMsgBoxInvalidSysIDTitle = "Fehlerhafte System ID"
        strMsgBoxNetworkUnav = "Das Netzwerk ist momentan nicht verfügbar. Bitte überprüfen Sie das Netzwerkkabel."
        strMsgBoxNetworkUnavTitle = "Kein Netzwerk"
        strMsgBoxInternetUnav = "Das Internet ist momentan nicht verfügbar. Bitte überprüfen Sie die Interneteinstellungen."
        strMsgBoxInternetUnavTitle = "Der Internetzugriff ist nicht möglich"
        strInputBoxDVRSerial = "Bitte geben Sie die DVR-Seriennummer ein"
        strInputBoxDVRSerialTitle = "DVR Seriennummer"
        c4CHUpgradeString = "4 Kanal Hybrid Upgrade"
        c16CHUpgradeString = "16 Kanal Hybrid Upgrade"

        'Form Controls
        btnStart.Text = strBtnActivate
        btnCancel.Text = strBtnCancel
        txtMessage.Text = strTxtMessage
        lblSer.Text = strLblSer
        Me.Text = strFrmMainTitle

        'Success Form
        frmSuccess.Text = strSuccess

        'Failure Form
        frmFailed.Text = strFrmFailure
        frmFailed.btnClose.Text = strBtnClose

        frmSuccess.btnFinish.Text = strBtnFinish
        frmSuccess.lblNotice.Text = strLblNotice
        frmSuccess.txtApply.Text = strTxtApply

    End Sub
    ''' <summary>
    ''' Italian version of setUIToEnglish, using the same fields and controls;
    ''' frmSuccess.lblAfterProd is left unchanged.
    ''' </summary>
    Public Sub setUIToItalian()
        cSysIDError = "Il System ID inserito non è valido.Controllare il codice e riprovare "
        cSerialError = "Il numero seriale del prodotto inserito non è valido.Controllare il codice e riprovare"
        cDVRSerError = "Il numero seriale del DVR non è valido.Controllare il codice e riprovare"
        cLimitExceeded = "Attenzione, il limite della vostra registrazione è stato superato"
        cUnableToConnect = "Attenzione, al momento è impossibile collegarvi al servizio di attivazione. Riprovare più tardi"
        FailureErrorMessage = "Errore sconosciuto"
        strBtnActivate = "Attiva"
        strBtnCancel = "Cancella"
        strTxtMessage = "Inserire il numero seriale che è stato fornito con l'acquisto del software"
        strLblSer = "Numero seriale"
        strFrmMainTitle = "Attivazione"
        strFrmFailure = "Attivazione fallita"
        strBtnClose = "Chiudi"
        strSuccess = "Riuscito!"
        strBtnFinish = "Fine"
        strLblNotice = "Avete attivato correttamente "
        strTxtApply = "E' necessario premere ""applica"" per salvare questa attivazione"
        strMsgBoxSerial = "Inserire il numero seriale!"
        strMsgBoxSerialTitle = "Numero seriale non trovato"
        strMsgBoxInvalidSysIDTitle = "System ID non valido"
        strMsgBoxNetworkUnav = "Rete non disponibile. Controllare se il cavo di rete è inserito correttamente"
        strMsgBoxNetworkUnavTitle = "Rete scollegata"
        strMsgBoxInternetUnav = "Internet non è disponibile. Controllare i parametri-settaggi di internet"
        strMsgBoxInternetUnavTitle = "Impossibile accedere a Internet"
        strInputBoxDVRSerial = "Inserire il seriale del vostro DVR"
        strInputBoxDVRSerialTitle = "Seriale del DVR"
        c4CHUpgradeString = "Upgrade Ibrido a 4 canali"
        c16CHUpgradeString = "Upgrade Ibrido a 16 canali"

        'Form Controls
        btnStart.Text = strBtnActivate
        btnCancel.Text = strBtnCancel
        txtMessage.Text = strTxtMessage
        lblSer.Text = strLblSer
        Me.Text = strFrmMainTitle

        'Success Form
        frmSuccess.Text = strSuccess

        'Failure Form
        frmFailed.Text = strFrmFailure
        frmFailed.btnClose.Text = strBtnClose

        frmSuccess.btnFinish.Text = strBtnFinish
        frmSuccess.lblNotice.Text = strLblNotice
        frmSuccess.txtApply.Text = strTxtApply

    End Sub
    ''' <summary>
    ''' Portuguese version of setUIToEnglish, using the same fields and controls;
    ''' frmSuccess.lblAfterProd is left unchanged.
    ''' </summary>
    Public Sub setUIToPortugeuse()
        cSysIDError = "ID de Sistema informado não é válido. Verifique o número e tente novamente. "
        cSerialError = "Número de série do Produto não é válido. Verifique o número e tente novamente. "
        cDVRSerError = "Número de série do DVR não é válido. Verifique o número e tente novamente. "
        cLimitExceeded = "Desculpe-nos, seu limite de registro foi excedido para este produto. "
        cUnableToConnect = "Infelizmente não foi possível  a conexão ao serviço de ativação. Por favor tente novamente."
        FailureErrorMessage = "Um erro desconhecido aconteceu."
        strBtnActivate = "Ativar"
        strBtnCancel = "Cancelar"
        strTxtMessage = "Entre com o Número de Série fornecido com a aquisição do software."
        strLblSer = "Número de Série."
        strFrmMainTitle = "Ativação"
        strFrmFailure = "Falha na Ativação"
        strBtnClose = "Fechar"
        strSuccess = "Sucesso !"
        strBtnFinish = "Terminar"
        strLblNotice = "Foi realizada com sucesso a ativação de "
        strTxtApply = "É preciso clicar no botão ""Aplicar"" para salvar essa ativação."
        strMsgBoxSerial = "Entre com o Número de Série."
        strMsgBoxSerialTitle = "Número de Série faltante."
        strMsgBoxInvalidSysIDTitle = "ID de Sistema inválido."
        strMsgBoxNetworkUnav = "Conexão de Rede não está disponível. Confira se o cabo de rede está conectado."
        strMsgBoxNetworkUnavTitle = "Conexão de Rede desligada."
        strMsgBoxInternetUnav = "Internet não disponível. Confira as configurações de internet."
        strMsgBoxInternetUnavTitle = "Não é possível acessar a Internet"
        strInputBoxDVRSerial = "Entre com o Número de Série do DVR"
        strInputBoxDVRSerialTitle = "N. Série do DVR"
        c4CHUpgradeString = "Atualizar Híbrido de 4 Canais"
        c16CHUpgradeString = "Atualizar Híbrido de 16 Canais"

        'Form Controls
        btnStart.Text = strBtnActivate
        btnCancel.Text = strBtnCancel
        txtMessage.Text = strTxtMessage
        lblSer.Text = strLblSer
        Me.Text = strFrmMainTitle

        'Success Form
        frmSuccess.Text = strSuccess

        'Failure Form
        frmFailed.Text = strFrmFailure
        frmFailed.btnClose.Text = strBtnClose

        frmSuccess.btnFinish.Text = strBtnFinish
        frmSuccess.lblNotice.Text = strLblNotice
        frmSuccess.txtApply.Text = strTxtApply

    End Sub
    ''' <summary>
    ''' Dutch version of setUIToEnglish; like German it also fills frmSuccess.lblAfterProd, because
    ''' the product name sits inside the sentence.
    ''' </summary>
    Public Sub setUIToDutch()
        cSysIDError = "De ingevoerde System ID is ongeldig. Controleer het nummer en probeer opnieuw."
        cSerialError = "Het ingevoerde Product Serienummer is ongeldig. Controleer het nummer en probeer opnieuw."
        cDVRSerError = "Het ingevoerde DVR Serienummer is ongeldig. Controleer het nummer en probeer opnieuw."
        cLimitExceeded = "Sorry, het blijkt dat de registratielimiet voor dit product is bereikt."
        cUnableToConnect = "Sorry, momenteel is het niet mogelijk in contact te komen met de activatie service. Probeer het later opnieuw."
        FailureErrorMessage = "Onbekende fout"
        strBtnActivate = "Activeer"
        strBtnCancel = "Breek af"
        strTxtMessage = "Voer het Serienummer in van de aangeschafte software"
        strLblSer = "Serienummer :"
        strFrmMainTitle = "Activeren"
        strFrmFailure = "Fout bij activeren"
        strBtnClose = "Sluiten"
        strSuccess = "Success!"
        strBtnFinish = "Klaar"
        strLblNotice = "Uw "
        ' Text placed after the product name on the success form, as in the German method.
        frmSuccess.lblAfterProd.Text = "is met succes geactiveerd"
        strTxtApply = "Klik op de ""Apply"" button om deze activatie te bewaren"
        strMsgBoxSerial = "Voer het Serienummer in"
        strMsgBoxSerialTitle = "Ontbrekend Serienummer"
        strMsgBoxInvalidSysIDTitle = "Ongeldig System ID"
        strMsgBoxNetworkUnav = "Er is geen netwerkverbinding. Controleer of de computer correct is verbonden"
        strMsgBoxNetworkUnavTitle = "Geen netwerkverbinding"
        strMsgBoxInternetUnav = "Internet is niet actief. Controlleer uw internetinstellingen"
        strMsgBoxInternetUnavTitle = "Geen toegang tot het internet"
        strInputBoxDVRSerial = "Voer het DVR Serienummer in"
        strInputBoxDVRSerialTitle = "DVR Serienummer"
        c4CHUpgradeString = "4 kanaals Hybride upgrade"
        c16CHUpgradeString = "16 kanaals Hybride upgrade"

        'Form Controls
        btnStart.Text = strBtnActivate
        btnCancel.Text = strBtnCancel
        txtMessage.Text = strTxtMessage
        lblSer.Text = strLblSer
        Me.Text = strFrmMainTitle

        'Success Form
        frmSuccess.Text = strSuccess

        'Failure Form
        frmFailed.Text = strFrmFailure
        frmFailed.btnClose.Text = strBtnClose

        frmSuccess.btnFinish.Text = strBtnFinish
        frmSuccess.lblNotice.Text = strLblNotice
        frmSuccess.txtApply.Text = strTxtApply

    End Sub
    Private Sub btnDismiss_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDismiss.Click
        Call dismissMsgPanel()
    End Sub
    ''' <summary>
    ''' Swaps the input panel for the message panel and records the message kind for
    ''' dismissMsgPanel.
    ''' </summary>
    Public Sub msgPanel(ByVal strMsg As String, ByVal MsgType As msgTypes)
        pnlApp.Visible = False
        pnlMsg.Visible = True
        lblMsgText.Text = strMsg
        ' The enum is stored through implicit conversion as "1" or "2", and dismissMsgPanel
        ' converts it back.
        lblMSGID.Text = MsgType

        ' Failure messages also retitle the form, using this fixed English text rather than
        ' strFrmFailure.
        If MsgType = msgTypes.failure Then
            Me.Text = "Activation Failure!"
        End If

        ' Focusing the dismiss button lets Enter or Space close the message at once.
        btnDismiss.Focus()

    End Sub
    Public Sub registerMsgPanel(ByVal strMsg As String)
        pnlApp.Visible = False
        pnlMsg.Visible = True
        lblMsgText.Text = "The following products have been registered on this machine: " & vbCrLf & vbCrLf

    End Sub
    Public Function fetchProductsRegistered(ByVal dvrSerial As String) As String()

    End Function
    ''' <summary>
    ''' Reads back the kind stored by msgPanel: "2" (donothing) restores the input panel so the user
    ''' can retry, and "1" (failure) closes the whole form.
    ''' </summary>
    Public Sub dismissMsgPanel()
        Dim curMsgType As msgTypes = lblMSGID.Text
        Select Case curMsgType
            Case msgTypes.donothing
                pnlMsg.Visible = False
                pnlApp.Visible = True

                Exit Sub
            Case msgTypes.failure
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Chr(13) is the carriage return sent by Enter, so pressing Enter starts the activation like
    ''' the button, but without resetting timeLastActivity.
    ''' </summary>
    Private Sub txtSerialNumber_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSerialNumber.KeyPress
        If e.KeyChar = Chr(13) Then
            StartProcedure()
        End If
    End Sub
    ''' <summary>
    ''' Closes the form at the first tick at or after ten minutes past the last recorded activity;
    ''' for example, activity at 09:00:00 closes it on the first tick from 09:10:00 onward.
    ''' </summary>
    Private Sub timerAutoQuit_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerAutoQuit.Tick
        Dim myDeadline As DateTime = timeLastActivity.AddMinutes(10)
        If DateTime.Now >= myDeadline Then
            Me.Close()
        End If
    End Sub

#Region "Database Functions"
    ''' <summary>
    ''' Queries the purchase table for the serial and returns True only when a row exists and its
    ''' DVRSerialNumber is empty; a DBNull value also gives "" through ToString. No row, or a failed
    ''' query, returns False. StartProcedure calls the service method of the same name through
    ''' myGozer, not this function.
    ''' </summary>
    Function IsDVRSerialNeeded(ByVal serial As String) As Boolean

        ' Each database function builds its own connection string; SqlDataAdapter.Fill opens and
        ' closes the connection itself, so no connection is held between calls.
        Dim connstring As String = "Data Source=sqlhost.example;Initial Catalog=""FENBEREX DATA"";Persist Security Info=True; User ID=FAQ;Password=YOUR_DB_PASSWORD"
        Dim mydatatable As New DataTable()

        Dim command As String = "SELECT * FROM tblOEM_ProductPurchase Where (SerialNumber = @serial)"
        Dim da As New SqlDataAdapter(command, connstring)
        ' The serial is bound as a parameter rather than joined into the SQL text.
        da.SelectCommand.Parameters.AddWithValue("@serial", serial.ToString())

        Try
            ' Exceptions are swallowed and leave the table empty, so a database error is treated
            ' the same as "no record".
            da.Fill(mydatatable)
        Catch ex As Exception
        End Try
        'There is a record. Get the SerialID Value.
        If mydatatable.Rows.Count > 0 Then

            ' Only the first matching row is read; any further rows for the same serial are
            ' ignored.
            If mydatatable.Rows(0)("DVRSerialNumber").ToString = "" Then
                Return True
            Else

                Return False
            End If
        End If

        Return False

    End Function

    ''' <summary>
    ''' Returns 0, 1 or 2 like the service check used by StartProcedure. The serial is first looked
    ''' up as a product serial in the purchase table and, failing that, as a DVR serial; either
    ''' match hands the decision to check, and no match at all returns 0. A database error during a
    ''' lookup behaves like no match.
    ''' </summary>
    Function ValidateMultipleRegistrations(ByVal serial As String, ByVal sysid As String) As Integer

        Dim connstring As String = "Data Source=sqlhost.example;Initial Catalog=""FENBEREX DATA"";Persist Security Info=True;User ID=FAQ;Password=YOUR_DB_PASSWORD"
        Dim mydatatable As New DataTable()

        'The first step is to determine if the incoming 
        'serial number is in our database in the OEM purchase record area

        'SQL Script to determine if this serial is in our OEM Purchase File and can be registered.
        Dim SerialNumberSelect As String = "SELECT * FROM tblOEM_ProductPurchase WHERE (SerialNumber = @serial)"

        'This is our SQL connection
        Dim daSerial As New SqlDataAdapter(SerialNumberSelect, connstring)
        ' Parameterized lookup; a failed Fill leaves the table empty, which moves on to the
        ' DVR-serial lookup.
        daSerial.SelectCommand.Parameters.AddWithValue("@serial", serial.ToString())

        'Fill our data adapter
        Try
            daSerial.Fill(mydatatable)
        Catch ex As Exception
        End Try

        'We have a valid serial
        If mydatatable.Rows.Count > 0 Then

            ' check returns 1 or 2, which is passed straight through.
            Dim ops As Integer = check(serial, sysid)

            If ops = 1 Then
                Return 1
            ElseIf ops = 2 Then
                Return 2
            ElseIf ops = 0 Then
                Return 0
            End If

        Else
            'Check against DVRSerials
            Dim myDVRTable As New DataTable()
            ' Fallback for a serial that was entered as a DVR serial; the same value is then
            ' passed to check.
            Dim DVRSerialSelect As String = "SELECT * FROM tblOEM_ProductPurchase WHERE (DVRSerialNumber = @serial)"
            'This is our SQL connection
            Dim daDVR As New SqlDataAdapter(DVRSerialSelect, connstring)
            daDVR.SelectCommand.Parameters.AddWithValue("@serial", serial.ToString())
            'Fill our data adapter
            Try
                daDVR.Fill(myDVRTable)
            Catch ex As Exception
            End Try

            If myDVRTable.Rows.Count > 0 Then
                Dim ops As Integer = check(serial, sysid)

                If ops = 1 Then
                    Return 1
                ElseIf ops = 2 Then
                    Return 2
                ElseIf ops = 0 Then
                    Return 0
                End If
            Else
                ' Neither a product nor a DVR purchase row matched, so the serial is rejected with
                ' 0.
                Return 0

            End If

        End If

    End Function

    ''' <summary>
    ''' Returns 1 to allow or 2 to refuse registering system ID sysid under serial. With no
    ''' registration row, or no detail rows, it allows. Otherwise it collects the recorded system
    ''' IDs and allows when sysid is the first one, when every recorded ID equals the first, or when
    ''' sysid already appears among the others; in any other case the Override column of the first
    ''' registration row decides between 1 and 2. For example, details [A] with new ID B gives 1,
    ''' while details [A, B] with new ID C gives 2 unless Override is set.
    ''' </summary>
    Function check(ByVal serial As String, ByVal sysid As String) As Integer
        Dim mysysid As String

        'numpassRegs will hold the system ids already registered to this serial
        'so len(numpassRegs) will equal number of previous registrations

        'holds counters, etc
        Dim sysIndex As Integer = 1
        Dim f As Integer = 0
        Dim counter As Integer = 0
        Dim v As Integer = 0
        Dim t As Integer = 0
        Dim myS As String
        Dim myCheck As Boolean = True

        Dim myRegistrationTable As New DataTable()
        Dim connstring As String = "Data Source=sqlhost.example;Initial Catalog=""FENBEREX DATA"";Persist Security Info=True;User ID=FAQ;Password=YOUR_DB_PASSWORD"
        ' Registrations are looked up first by SerialNumber; when none match, the Else branch
        ' below tries ProductSerialNumber.
        Dim RegistrationSelect As String = "SELECT * FROM tblSoftwareRegistration WHERE (SerialNumber = @serial)"
        Dim daRegistration As New SqlDataAdapter(RegistrationSelect, connstring)
        daRegistration.SelectCommand.Parameters.AddWithValue("@serial", serial.ToString())

        Try
            daRegistration.Fill(myRegistrationTable)

        Catch ex As Exception

        End Try

        ' A serial with registration rows goes through the system-ID comparison; otherwise the
        ' lookup falls back to ProductSerialNumber.
        If myRegistrationTable.Rows.Count > 0 Then
            Dim myDetailsTable As New DataTable()
            ' Detail rows hold one SystemID per registration already made under this serial.
            Dim DetailsSelect As String = "SELECT * FROM tblSoftwareRegistrationDetails WHERE (SerialNumber = @serial)"
            Dim daDetails As New SqlDataAdapter(DetailsSelect, connstring)
            daDetails.SelectCommand.Parameters.AddWithValue("@serial", serial.ToString())
            Try
                daDetails.Fill(myDetailsTable)
            Catch ex As Exception

            End Try
            ' numrows is the count of existing detail rows and sizes both arrays below.
            Dim numrows = myDetailsTable.Rows.Count()
            ' A Visual Basic array declared with upper bound numrows has numrows + 1 elements, so
            ' the last slot stays Nothing and ends the scanning loops below; for example, 3 rows
            ' give 4 slots, indexes 0 to 3.
            Dim numpassregs(numrows) As String
            Dim allSysIDs(numrows) As String

            ' A registration with no detail rows yet is treated as free to register.
            If numrows = 0 Then
                Return 1
            Else

                ' Copies each SystemID in row order; an empty or DBNull value (which becomes ""
                ' through ToString) compares equal to Nothing in Visual Basic, so its slot is left
                ' as Nothing.
                While counter <> numrows
                    mysysid = myDetailsTable.Rows(counter)("SystemID").ToString
                    If mysysid <> Nothing Then
                        allSysIDs(counter) = mysysid
                    End If
                    counter = counter + 1
                End While

                'Is first sysid what we are currently trying to register?
                If sysid = allSysIDs(0).Trim Then
                    ' The first recorded system ID asking again is always allowed.
                    myCheck = False
                    Return 1
                End If

                ' Walks indexes 1 onward and stops at the first Nothing slot, which always exists,
                ' and copies every ID that differs from the first into numpassregs; IDs are
                ' compared only with the first entry, not with each other. For [A, B, C] this
                ' gives numpassregs = [B, C].
                While v <> allSysIDs.Length - 1
                    Dim mynewSys As String = allSysIDs(0).Trim
                    ' Reaching a Nothing slot means the recorded IDs have run out.
                    If allSysIDs(sysIndex) = Nothing Then
                        Exit While
                    End If

                    ' Entries equal to the first ID, after trimming, are skipped as duplicates.
                    If mynewSys = allSysIDs(sysIndex).Trim Then
                        'duplicate
                    Else
                        numpassregs(f) = allSysIDs(sysIndex)
                        f = f + 1
                    End If

                    sysIndex = sysIndex + 1
                    v = v + 1
                End While

                'numpassregs will hold the system ids already registered to this serial
                'so len(numpassregs) will equal number of previous registrations

                If numpassregs(0) = Nothing Then
                    ' No ID other than the first is recorded, so one more distinct system ID is
                    ' allowed; for example, details [A] or [A, A] with new ID B gives 1.
                    myCheck = False
                    Return 1
                End If

                ' Searches the distinct other IDs for sysid; numpassregs has more slots than
                ' filled entries, so the loop ends at a Nothing slot or when a match clears
                ' myCheck.
                While t <> numpassregs.Length - 1
                    If numpassregs(t) = Nothing Then
                        Exit While
                    End If

                    myS = numpassregs(t).Trim

                    'Is our new system id already registered - just return it.

                    If sysid = myS.Trim Then
                        ' A match means this system ID is already registered, which leads to a
                        ' return of 1.
                        myCheck = False
                        Exit While
                    End If
                    t = t + 1
                End While

                'If the system id trying to register has already s
                'been registered then return it  - Check to see if it is an Over-Ride.

                If myCheck Then
                    'If myCheck is true then we know that the system id has not yet been registered
                    'so if the purchase record in question has been
                    'marked as Override then continue on or send failure message
                    If myRegistrationTable.Rows(0)("Override") = True Then
                        ' myCheck is still True here, so the ID is new and only a set Override
                        ' flag lets it through.
                        Return 1
                    Else
                        Return 2
                    End If

                Else
                    Return 1

                End If

            End If

        Else
            'If there is no record found with the serial number try checking
            'for serial number as a DVR serial number

            Dim myProductSerialTable As New DataTable()
            ' Fallback that matches the value as a product serial in the registration table, while
            ' detail rows are still fetched by SerialNumber equal to the same value.
            Dim ProductSerialSelect As String = "SELECT * FROM tblSoftwareRegistration WHERE (ProductSerialNumber = @serial)"
            Dim daProductSerial As New SqlDataAdapter(ProductSerialSelect, connstring)
            daProductSerial.SelectCommand.Parameters.AddWithValue("@serial", serial.ToString())
            Try
                daProductSerial.Fill(myProductSerialTable)

            Catch ex As Exception

            End Try

            ' Same comparison as the branch above; with no matching row at all, the method returns
            ' 1.
            If myProductSerialTable.Rows.Count > 0 Then
                Dim myProductDetailsTable As New DataTable()
                ' Detail rows are fetched with the same value, as the branch above does.
                Dim ProductDetailsSelect As String = "SELECT * FROM tblSoftwareRegistrationDetails WHERE (SerialNumber = @serial)"
                Dim daProductDetails As New SqlDataAdapter(ProductDetailsSelect, connstring)
                daProductDetails.SelectCommand.Parameters.AddWithValue("@serial", serial.ToString())
                Try
                    daProductDetails.Fill(myProductDetailsTable)
                Catch ex As Exception

                End Try
                Dim numrows = myProductDetailsTable.Rows.Count()
                Dim numpassregs(numrows) As String
                Dim allSysIDs(numrows) As String

                If numrows = 0 Then
                    Return 1
                Else

                    While counter <> numrows
                        mysysid = myProductDetailsTable.Rows(counter)("SystemID").ToString
                        If mysysid <> Nothing Then
                            allSysIDs(counter) = mysysid
                        End If
                        counter = counter + 1
                    End While

                    'Is first sysid what we are currently trying to register?
                    If sysid = allSysIDs(0).Trim Then
                        ' Unlike the first branch, a match on the first ID does not return at
                        ' once; it clears myCheck, and the checks below then return 1 either way.
                        myCheck = False
                    Else

                        ' Same scan as above: IDs differing from the first one are gathered into
                        ' numpassregs until the first Nothing slot.
                        While v <> allSysIDs.Length - 1
                            Dim mynewSys As String = allSysIDs(0).Trim
                            If allSysIDs(sysIndex) = Nothing Then
                                Exit While
                            End If

                            If mynewSys = allSysIDs(sysIndex).Trim Then
                                'duplicate
                            Else
                                numpassregs(f) = allSysIDs(sysIndex)
                                f = f + 1
                            End If

                            sysIndex = sysIndex + 1
                            v = v + 1
                        End While
                    End If

                    'numpassregs will hold the system ids already registered to this serial
                    'so len(numpassregs) will equal number of previous registrations

                    If numpassregs(0) = Nothing Then
                        ' No other distinct ID is recorded, so registration is allowed.
                        myCheck = False
                        Return 1
                    End If

                    While t <> numpassregs.Length - 1
                        If numpassregs(t) = Nothing Then
                            Exit While
                        End If

                        myS = numpassregs(t).Trim

                        'Is our new system id already registered - just return it.

                        If sysid = myS.Trim Then
                            myCheck = False
                            Exit While
                        End If
                        t = t + 1
                    End While

                    'If the system id trying to register has already s
                    'been registered then return it  - Check to see if it is an Over-Ride.

                    If myCheck Then
                        'If myCheck is true then we know that the system id has not yet been registered
                        'so if the purchase record in question has been
                        'marked as Override then continue on or send failure message
                        If myProductSerialTable.Rows(0)("Override") = True Then
                            ' Reached only when sysid is new and other distinct IDs exist; the
                            ' registration row's Override flag decides, as in the branch above.
                            Return 1
                        Else
                            Return 2
                        End If

                    Else
                        Return 1

                    End If

                End If

            Else
                'Since there was no match by serial, the else returns true

                Return 1

            End If

        End If

    End Function
#End Region

End Class
