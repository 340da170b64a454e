<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSuccess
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
        Me.lblNotice = New System.Windows.Forms.Label
        Me.lblProduct = New System.Windows.Forms.Label
        Me.btnFinish = New System.Windows.Forms.Button
        Me.txtApply = New System.Windows.Forms.TextBox
        Me.lblAfterProd = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblNotice
        '
        Me.lblNotice.AutoSize = True
        Me.lblNotice.Location = New System.Drawing.Point(12, 31)
        Me.lblNotice.Name = "lblNotice"
        Me.lblNotice.Size = New System.Drawing.Size(181, 13)
        Me.lblNotice.TabIndex = 0
        Me.lblNotice.Text = "You have successfully activated the "
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.Location = New System.Drawing.Point(187, 31)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(61, 13)
        Me.lblProduct.TabIndex = 1
        Me.lblProduct.Text = "{Product}"
        '
        'btnFinish
        '
        Me.btnFinish.Location = New System.Drawing.Point(251, 116)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(117, 23)
        Me.btnFinish.TabIndex = 2
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.UseVisualStyleBackColor = True
        '
        'txtApply
        '
        Me.txtApply.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtApply.Location = New System.Drawing.Point(15, 58)
        Me.txtApply.Multiline = True
        Me.txtApply.Name = "txtApply"
        Me.txtApply.ReadOnly = True
        Me.txtApply.Size = New System.Drawing.Size(353, 36)
        Me.txtApply.TabIndex = 5
        Me.txtApply.Text = "You must click the ""Apply"" button to save this activation."
        '
        'lblAfterProd
        '
        Me.lblAfterProd.AutoSize = True
        Me.lblAfterProd.Location = New System.Drawing.Point(254, 31)
        Me.lblAfterProd.Name = "lblAfterProd"
        Me.lblAfterProd.Size = New System.Drawing.Size(0, 13)
        Me.lblAfterProd.TabIndex = 6
        '
        'frmSuccess
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 155)
        Me.Controls.Add(Me.lblAfterProd)
        Me.Controls.Add(Me.txtApply)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.lblNotice)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSuccess"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Success!"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNotice As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents txtApply As System.Windows.Forms.TextBox
    Friend WithEvents lblAfterProd As System.Windows.Forms.Label
End Class
