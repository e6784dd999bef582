<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UserControl1
    Inherits System.Windows.Forms.UserControl

    'UserControl 已重写释放方法，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UserControl1))
        Me.moreVolume = New System.Windows.Forms.PictureBox()
        Me.LessVolume = New System.Windows.Forms.PictureBox()
        Me.Next_btn = New System.Windows.Forms.PictureBox()
        Me.back_btn = New System.Windows.Forms.PictureBox()
        Me.PP = New System.Windows.Forms.PictureBox()
        Me.AxWindowsMediaPlayer1 = New AxWMPLib.AxWindowsMediaPlayer()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.moreVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LessVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Next_btn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.back_btn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'moreVolume
        '
        Me.moreVolume.Image = CType(resources.GetObject("moreVolume.Image"), System.Drawing.Image)
        Me.moreVolume.Location = New System.Drawing.Point(187, 19)
        Me.moreVolume.Name = "moreVolume"
        Me.moreVolume.Size = New System.Drawing.Size(32, 32)
        Me.moreVolume.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.moreVolume.TabIndex = 4
        Me.moreVolume.TabStop = False
        '
        'LessVolume
        '
        Me.LessVolume.Image = Global.MetroMusicPlayer.My.Resources.Resources.minus
        Me.LessVolume.Location = New System.Drawing.Point(19, 19)
        Me.LessVolume.Name = "LessVolume"
        Me.LessVolume.Size = New System.Drawing.Size(32, 32)
        Me.LessVolume.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LessVolume.TabIndex = 3
        Me.LessVolume.TabStop = False
        '
        'Next_btn
        '
        Me.Next_btn.Image = Global.MetroMusicPlayer.My.Resources.Resources.ff
        Me.Next_btn.Location = New System.Drawing.Point(149, 19)
        Me.Next_btn.Name = "Next_btn"
        Me.Next_btn.Size = New System.Drawing.Size(32, 32)
        Me.Next_btn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Next_btn.TabIndex = 2
        Me.Next_btn.TabStop = False
        '
        'back_btn
        '
        Me.back_btn.Image = Global.MetroMusicPlayer.My.Resources.Resources.rew
        Me.back_btn.Location = New System.Drawing.Point(57, 19)
        Me.back_btn.Name = "back_btn"
        Me.back_btn.Size = New System.Drawing.Size(32, 32)
        Me.back_btn.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.back_btn.TabIndex = 1
        Me.back_btn.TabStop = False
        '
        'PP
        '
        Me.PP.Image = Global.MetroMusicPlayer.My.Resources.Resources.play
        Me.PP.Location = New System.Drawing.Point(95, 3)
        Me.PP.Name = "PP"
        Me.PP.Size = New System.Drawing.Size(48, 48)
        Me.PP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PP.TabIndex = 0
        Me.PP.TabStop = False
        '
        'AxWindowsMediaPlayer1
        '
        Me.AxWindowsMediaPlayer1.Enabled = True
        Me.AxWindowsMediaPlayer1.Location = New System.Drawing.Point(89, 59)
        Me.AxWindowsMediaPlayer1.Name = "AxWindowsMediaPlayer1"
        Me.AxWindowsMediaPlayer1.OcxState = CType(resources.GetObject("AxWindowsMediaPlayer1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxWindowsMediaPlayer1.Size = New System.Drawing.Size(75, 23)
        Me.AxWindowsMediaPlayer1.TabIndex = 5
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "MP3|*.mp3|WMA|*.wma|All Files|*.*"
        Me.OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyMusic)
        Me.OpenFileDialog1.Multiselect = True
        '
        'UserControl1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.AxWindowsMediaPlayer1)
        Me.Controls.Add(Me.moreVolume)
        Me.Controls.Add(Me.LessVolume)
        Me.Controls.Add(Me.Next_btn)
        Me.Controls.Add(Me.back_btn)
        Me.Controls.Add(Me.PP)
        Me.Name = "UserControl1"
        Me.Size = New System.Drawing.Size(249, 56)
        CType(Me.moreVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LessVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Next_btn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.back_btn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxWindowsMediaPlayer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PP As System.Windows.Forms.PictureBox
    Friend WithEvents back_btn As System.Windows.Forms.PictureBox
    Friend WithEvents Next_btn As System.Windows.Forms.PictureBox
    Friend WithEvents moreVolume As System.Windows.Forms.PictureBox
    Friend WithEvents LessVolume As System.Windows.Forms.PictureBox
    Friend WithEvents AxWindowsMediaPlayer1 As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
