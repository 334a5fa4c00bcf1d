<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeMusicPlayer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChangeMusicPlayer))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnSelectMusicPlayer = New System.Windows.Forms.Button()
        Me.lblMusicPlayer = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSetDefaultValue = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnSelectMusicPlayer
        '
        Me.btnSelectMusicPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectMusicPlayer.Location = New System.Drawing.Point(50, 77)
        Me.btnSelectMusicPlayer.Name = "btnSelectMusicPlayer"
        Me.btnSelectMusicPlayer.Size = New System.Drawing.Size(290, 33)
        Me.btnSelectMusicPlayer.TabIndex = 1
        Me.btnSelectMusicPlayer.Text = "Select Music / Sound / Video  Player"
        Me.btnSelectMusicPlayer.UseVisualStyleBackColor = True
        '
        'lblMusicPlayer
        '
        Me.lblMusicPlayer.Location = New System.Drawing.Point(47, 148)
        Me.lblMusicPlayer.Name = "lblMusicPlayer"
        Me.lblMusicPlayer.Size = New System.Drawing.Size(530, 30)
        Me.lblMusicPlayer.TabIndex = 2
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(50, 225)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(110, 33)
        Me.btnExit.TabIndex = 3
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSetDefaultValue
        '
        Me.btnSetDefaultValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetDefaultValue.Location = New System.Drawing.Point(378, 77)
        Me.btnSetDefaultValue.Name = "btnSetDefaultValue"
        Me.btnSetDefaultValue.Size = New System.Drawing.Size(199, 33)
        Me.btnSetDefaultValue.TabIndex = 4
        Me.btnSetDefaultValue.Text = "Set Default Value"
        Me.btnSetDefaultValue.UseVisualStyleBackColor = True
        '
        'frmChangeMusicPlayer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 358)
        Me.Controls.Add(Me.btnSetDefaultValue)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.lblMusicPlayer)
        Me.Controls.Add(Me.btnSelectMusicPlayer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangeMusicPlayer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Music / Sound / Video  Player"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnSelectMusicPlayer As System.Windows.Forms.Button
    Friend WithEvents lblMusicPlayer As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSetDefaultValue As System.Windows.Forms.Button
End Class
