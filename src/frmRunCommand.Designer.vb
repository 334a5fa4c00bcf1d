<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRunCommand
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRunCommand))
        Me.lblCommand = New System.Windows.Forms.Label()
        Me.txtCommand = New System.Windows.Forms.TextBox()
        Me.txtCommandLineArguments = New System.Windows.Forms.TextBox()
        Me.lblCommandLineArguments = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkEnabled = New System.Windows.Forms.CheckBox()
        Me.txtSendKeys = New System.Windows.Forms.TextBox()
        Me.chkStopOnExit = New System.Windows.Forms.CheckBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblSendKeys = New System.Windows.Forms.Label()
        Me.lblSendKeysDelay = New System.Windows.Forms.Label()
        Me.txtDelay = New System.Windows.Forms.TextBox()
        Me.lblSeconds = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblCommand
        '
        Me.lblCommand.AutoSize = True
        Me.lblCommand.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommand.Location = New System.Drawing.Point(35, 48)
        Me.lblCommand.Name = "lblCommand"
        Me.lblCommand.Size = New System.Drawing.Size(82, 20)
        Me.lblCommand.TabIndex = 0
        Me.lblCommand.Text = "Command"
        '
        'txtCommand
        '
        Me.txtCommand.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommand.Location = New System.Drawing.Point(39, 83)
        Me.txtCommand.Name = "txtCommand"
        Me.txtCommand.Size = New System.Drawing.Size(690, 26)
        Me.txtCommand.TabIndex = 1
        '
        'txtCommandLineArguments
        '
        Me.txtCommandLineArguments.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommandLineArguments.Location = New System.Drawing.Point(39, 214)
        Me.txtCommandLineArguments.Name = "txtCommandLineArguments"
        Me.txtCommandLineArguments.Size = New System.Drawing.Size(690, 26)
        Me.txtCommandLineArguments.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtCommandLineArguments, "Optional")
        '
        'lblCommandLineArguments
        '
        Me.lblCommandLineArguments.AutoSize = True
        Me.lblCommandLineArguments.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommandLineArguments.Location = New System.Drawing.Point(35, 179)
        Me.lblCommandLineArguments.Name = "lblCommandLineArguments"
        Me.lblCommandLineArguments.Size = New System.Drawing.Size(198, 20)
        Me.lblCommandLineArguments.TabIndex = 2
        Me.lblCommandLineArguments.Text = "Command Line Arguments"
        '
        'chkEnabled
        '
        Me.chkEnabled.AutoSize = True
        Me.chkEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnabled.Location = New System.Drawing.Point(349, 431)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Size = New System.Drawing.Size(87, 24)
        Me.chkEnabled.TabIndex = 4
        Me.chkEnabled.Text = "Enabled"
        Me.ToolTip1.SetToolTip(Me.chkEnabled, "Must be checked for Command to run")
        Me.chkEnabled.UseVisualStyleBackColor = True
        '
        'txtSendKeys
        '
        Me.txtSendKeys.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSendKeys.Location = New System.Drawing.Point(39, 338)
        Me.txtSendKeys.Name = "txtSendKeys"
        Me.txtSendKeys.Size = New System.Drawing.Size(690, 26)
        Me.txtSendKeys.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.txtSendKeys, "SendKeys is optional.  Put curly brakets around keys like Tab.  For example: {TAB" & _
        "}")
        '
        'chkStopOnExit
        '
        Me.chkStopOnExit.AutoSize = True
        Me.chkStopOnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStopOnExit.Location = New System.Drawing.Point(289, 131)
        Me.chkStopOnExit.Name = "chkStopOnExit"
        Me.chkStopOnExit.Size = New System.Drawing.Size(188, 24)
        Me.chkStopOnExit.TabIndex = 9
        Me.chkStopOnExit.Text = "Stop (kill) on Alarm exit"
        Me.ToolTip1.SetToolTip(Me.chkStopOnExit, "Must be checked for Command to run")
        Me.chkStopOnExit.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(146, 499)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(131, 42)
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(499, 499)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(131, 42)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblSendKeys
        '
        Me.lblSendKeys.AutoSize = True
        Me.lblSendKeys.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSendKeys.Location = New System.Drawing.Point(35, 303)
        Me.lblSendKeys.Name = "lblSendKeys"
        Me.lblSendKeys.Size = New System.Drawing.Size(81, 20)
        Me.lblSendKeys.TabIndex = 7
        Me.lblSendKeys.Text = "SendKeys"
        '
        'lblSendKeysDelay
        '
        Me.lblSendKeysDelay.AutoSize = True
        Me.lblSendKeysDelay.Location = New System.Drawing.Point(47, 380)
        Me.lblSendKeysDelay.Name = "lblSendKeysDelay"
        Me.lblSendKeysDelay.Size = New System.Drawing.Size(85, 13)
        Me.lblSendKeysDelay.TabIndex = 10
        Me.lblSendKeysDelay.Text = "SendKeys Delay"
        '
        'txtDelay
        '
        Me.txtDelay.Location = New System.Drawing.Point(138, 377)
        Me.txtDelay.MaxLength = 5
        Me.txtDelay.Name = "txtDelay"
        Me.txtDelay.Size = New System.Drawing.Size(31, 20)
        Me.txtDelay.TabIndex = 11
        '
        'lblSeconds
        '
        Me.lblSeconds.AutoSize = True
        Me.lblSeconds.Location = New System.Drawing.Point(175, 380)
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(47, 13)
        Me.lblSeconds.TabIndex = 12
        Me.lblSeconds.Text = "seconds"
        '
        'frmRunCommand
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(768, 615)
        Me.Controls.Add(Me.lblSeconds)
        Me.Controls.Add(Me.txtDelay)
        Me.Controls.Add(Me.lblSendKeysDelay)
        Me.Controls.Add(Me.chkStopOnExit)
        Me.Controls.Add(Me.txtSendKeys)
        Me.Controls.Add(Me.lblSendKeys)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.chkEnabled)
        Me.Controls.Add(Me.txtCommandLineArguments)
        Me.Controls.Add(Me.lblCommandLineArguments)
        Me.Controls.Add(Me.txtCommand)
        Me.Controls.Add(Me.lblCommand)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRunCommand"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Run Command"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCommand As System.Windows.Forms.Label
    Friend WithEvents txtCommand As System.Windows.Forms.TextBox
    Friend WithEvents txtCommandLineArguments As System.Windows.Forms.TextBox
    Friend WithEvents lblCommandLineArguments As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents txtSendKeys As System.Windows.Forms.TextBox
    Friend WithEvents lblSendKeys As System.Windows.Forms.Label
    Friend WithEvents chkStopOnExit As System.Windows.Forms.CheckBox
    Friend WithEvents lblSendKeysDelay As System.Windows.Forms.Label
    Friend WithEvents txtDelay As System.Windows.Forms.TextBox
    Friend WithEvents lblSeconds As System.Windows.Forms.Label
End Class
