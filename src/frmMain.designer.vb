<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnStart = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.txtSerialNumber = New System.Windows.Forms.TextBox
        Me.txtSysID = New System.Windows.Forms.TextBox
        Me.lblSer = New System.Windows.Forms.Label
        Me.pgGozer = New System.Windows.Forms.ProgressBar
        Me.timerProg = New System.Windows.Forms.Timer(Me.components)
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.pnlApp = New System.Windows.Forms.Panel
        Me.pnlMsg = New System.Windows.Forms.Panel
        Me.lblMsgText = New System.Windows.Forms.TextBox
        Me.lblMSGID = New System.Windows.Forms.Label
        Me.btnDismiss = New System.Windows.Forms.Button
        Me.timerAutoQuit = New System.Windows.Forms.Timer(Me.components)
        Me.pnlApp.SuspendLayout()
        Me.pnlMsg.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStart
        '
        resources.ApplyResources(Me.btnStart, "btnStart")
        Me.btnStart.Name = "btnStart"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'txtSerialNumber
        '
        resources.ApplyResources(Me.txtSerialNumber, "txtSerialNumber")
        Me.txtSerialNumber.Name = "txtSerialNumber"
        '
        'txtSysID
        '
        resources.ApplyResources(Me.txtSysID, "txtSysID")
        Me.txtSysID.Name = "txtSysID"
        '
        'lblSer
        '
        resources.ApplyResources(Me.lblSer, "lblSer")
        Me.lblSer.Name = "lblSer"
        '
        'pgGozer
        '
        resources.ApplyResources(Me.pgGozer, "pgGozer")
        Me.pgGozer.Name = "pgGozer"
        '
        'txtMessage
        '
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtMessage, "txtMessage")
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.ReadOnly = True
        '
        'pnlApp
        '
        Me.pnlApp.Controls.Add(Me.txtSerialNumber)
        Me.pnlApp.Controls.Add(Me.txtMessage)
        Me.pnlApp.Controls.Add(Me.btnStart)
        Me.pnlApp.Controls.Add(Me.pgGozer)
        Me.pnlApp.Controls.Add(Me.btnCancel)
        Me.pnlApp.Controls.Add(Me.lblSer)
        Me.pnlApp.Controls.Add(Me.txtSysID)
        resources.ApplyResources(Me.pnlApp, "pnlApp")
        Me.pnlApp.Name = "pnlApp"
        '
        'pnlMsg
        '
        Me.pnlMsg.Controls.Add(Me.lblMsgText)
        Me.pnlMsg.Controls.Add(Me.lblMSGID)
        Me.pnlMsg.Controls.Add(Me.btnDismiss)
        resources.ApplyResources(Me.pnlMsg, "pnlMsg")
        Me.pnlMsg.Name = "pnlMsg"
        '
        'lblMsgText
        '
        Me.lblMsgText.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.lblMsgText, "lblMsgText")
        Me.lblMsgText.Name = "lblMsgText"
        Me.lblMsgText.ReadOnly = True
        '
        'lblMSGID
        '
        resources.ApplyResources(Me.lblMSGID, "lblMSGID")
        Me.lblMSGID.Name = "lblMSGID"
        '
        'btnDismiss
        '
        resources.ApplyResources(Me.btnDismiss, "btnDismiss")
        Me.btnDismiss.Name = "btnDismiss"
        Me.btnDismiss.UseVisualStyleBackColor = True
        '
        'timerAutoQuit
        '
        Me.timerAutoQuit.Enabled = True
        Me.timerAutoQuit.Interval = 1000
        '
        'frmMain
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlApp)
        Me.Controls.Add(Me.pnlMsg)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowIcon = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.TopMost = True
        Me.pnlApp.ResumeLayout(False)
        Me.pnlApp.PerformLayout()
        Me.pnlMsg.ResumeLayout(False)
        Me.pnlMsg.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtSysID As System.Windows.Forms.TextBox
    Friend WithEvents lblSer As System.Windows.Forms.Label
    Friend WithEvents pgGozer As System.Windows.Forms.ProgressBar
    Friend WithEvents timerProg As System.Windows.Forms.Timer
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents pnlApp As System.Windows.Forms.Panel
    Friend WithEvents pnlMsg As System.Windows.Forms.Panel
    Friend WithEvents btnDismiss As System.Windows.Forms.Button
    Friend WithEvents lblMSGID As System.Windows.Forms.Label
    Friend WithEvents lblMsgText As System.Windows.Forms.TextBox
    Friend WithEvents timerAutoQuit As System.Windows.Forms.Timer

End Class
