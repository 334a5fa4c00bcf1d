<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetUpNow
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGetUpNow))
        Me.btnSelectOverrideSong = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lblOverrideSong = New System.Windows.Forms.Label()
        Me.btnSetOverrideTime = New System.Windows.Forms.Button()
        Me.lblSetOverrideTime = New System.Windows.Forms.Label()
        Me.lblOverrideTime = New System.Windows.Forms.Label()
        Me.chkGetUpNowEnabled = New System.Windows.Forms.CheckBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnSelectOverrideSong
        '
        Me.btnSelectOverrideSong.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectOverrideSong.Location = New System.Drawing.Point(48, 51)
        Me.btnSelectOverrideSong.Name = "btnSelectOverrideSong"
        Me.btnSelectOverrideSong.Size = New System.Drawing.Size(193, 34)
        Me.btnSelectOverrideSong.TabIndex = 0
        Me.btnSelectOverrideSong.Text = "Select Override Song"
        Me.btnSelectOverrideSong.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblOverrideSong
        '
        Me.lblOverrideSong.AutoSize = True
        Me.lblOverrideSong.Location = New System.Drawing.Point(45, 113)
        Me.lblOverrideSong.Name = "lblOverrideSong"
        Me.lblOverrideSong.Size = New System.Drawing.Size(82, 13)
        Me.lblOverrideSong.TabIndex = 1
        Me.lblOverrideSong.Text = "lblOverrideSong"
        '
        'btnSetOverrideTime
        '
        Me.btnSetOverrideTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetOverrideTime.Location = New System.Drawing.Point(48, 163)
        Me.btnSetOverrideTime.Name = "btnSetOverrideTime"
        Me.btnSetOverrideTime.Size = New System.Drawing.Size(193, 34)
        Me.btnSetOverrideTime.TabIndex = 2
        Me.btnSetOverrideTime.Text = "Set Override Time"
        Me.btnSetOverrideTime.UseVisualStyleBackColor = True
        '
        'lblSetOverrideTime
        '
        Me.lblSetOverrideTime.AutoSize = True
        Me.lblSetOverrideTime.Location = New System.Drawing.Point(281, 175)
        Me.lblSetOverrideTime.Name = "lblSetOverrideTime"
        Me.lblSetOverrideTime.Size = New System.Drawing.Size(323, 13)
        Me.lblSetOverrideTime.TabIndex = 3
        Me.lblSetOverrideTime.Text = "Minutes after first song plays (approximate - does not interrupt song)"
        '
        'lblOverrideTime
        '
        Me.lblOverrideTime.AutoSize = True
        Me.lblOverrideTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOverrideTime.Location = New System.Drawing.Point(44, 228)
        Me.lblOverrideTime.Name = "lblOverrideTime"
        Me.lblOverrideTime.Size = New System.Drawing.Size(106, 20)
        Me.lblOverrideTime.TabIndex = 4
        Me.lblOverrideTime.Text = "Override Time"
        '
        'chkGetUpNowEnabled
        '
        Me.chkGetUpNowEnabled.AutoSize = True
        Me.chkGetUpNowEnabled.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGetUpNowEnabled.Location = New System.Drawing.Point(294, 310)
        Me.chkGetUpNowEnabled.Name = "chkGetUpNowEnabled"
        Me.chkGetUpNowEnabled.Size = New System.Drawing.Size(178, 24)
        Me.chkGetUpNowEnabled.TabIndex = 5
        Me.chkGetUpNowEnabled.Text = "Get Up Now Enabled"
        Me.chkGetUpNowEnabled.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOk.Location = New System.Drawing.Point(219, 370)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(113, 34)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(430, 370)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(113, 34)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(258, 445)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(261, 13)
        Me.lblNote.TabIndex = 8
        Me.lblNote.Text = "Note: This currently doesn't work in single song mode."
        '
        'frmGetUpNow
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 510)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.chkGetUpNowEnabled)
        Me.Controls.Add(Me.lblOverrideTime)
        Me.Controls.Add(Me.lblSetOverrideTime)
        Me.Controls.Add(Me.btnSetOverrideTime)
        Me.Controls.Add(Me.lblOverrideSong)
        Me.Controls.Add(Me.btnSelectOverrideSong)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGetUpNow"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Configure Get Up Now!"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSelectOverrideSong As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lblOverrideSong As System.Windows.Forms.Label
    Friend WithEvents btnSetOverrideTime As System.Windows.Forms.Button
    Friend WithEvents lblSetOverrideTime As System.Windows.Forms.Label
    Friend WithEvents lblOverrideTime As System.Windows.Forms.Label
    Friend WithEvents chkGetUpNowEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
End Class
