<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BelvaNoMain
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BelvaNoMain))
        Me.ListenNow = New System.Windows.Forms.PictureBox()
        Me.Player = New AxWMPLib.AxWindowsMediaPlayer()
        Me.RadioLogo = New System.Windows.Forms.PictureBox()
        Me.PauseButton = New System.Windows.Forms.PictureBox()
        Me.PlayButton = New System.Windows.Forms.PictureBox()
        Me.VolumeFull = New System.Windows.Forms.PictureBox()
        Me.VolumeMin = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Listen = New System.Windows.Forms.Label()
        Me.VolumeUp = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.VolumeDown = New System.Windows.Forms.PictureBox()
        Me.VolumeEmpty = New System.Windows.Forms.PictureBox()
        Me.Minimize = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.UnMute = New System.Windows.Forms.PictureBox()
        Me.NewsButton = New System.Windows.Forms.PictureBox()
        Me.SportsButton = New System.Windows.Forms.PictureBox()
        Me.LaikaButton = New System.Windows.Forms.PictureBox()
        Me.RockButton = New System.Windows.Forms.PictureBox()
        Me.WorldButton = New System.Windows.Forms.PictureBox()
        Me.MainstreamButton = New System.Windows.Forms.PictureBox()
        Me.EntexnoButton = New System.Windows.Forms.PictureBox()
        Me.DiaforaButton = New System.Windows.Forms.PictureBox()
        Me.AddNewButton = New System.Windows.Forms.PictureBox()
        Me.CreditsButton = New System.Windows.Forms.PictureBox()
        Me.CopyrightsButton = New System.Windows.Forms.PictureBox()
        Me.MuteButton = New System.Windows.Forms.PictureBox()
        Me.Newspanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.GreekHits = New System.Windows.Forms.FlowLayoutPanel()
        Me.SportsPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.RockPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.LaikaPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.BalladsPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.DiaforaPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Facebook = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.HomeForm = New System.Windows.Forms.Panel()
        Me.WorldHits = New System.Windows.Forms.FlowLayoutPanel()
        Me.BelvaNoNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ΠροσθήκηΝέουΣταθμούToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΚατηγορίεςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΕνημέρωσηToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΑθλητικάToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΛαϊκάToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΞέναHitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΕλληνικάHitsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalladsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΔιάφοραToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyrightsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MuteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ΈξοδοςToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BelvaNoLogo = New System.Windows.Forms.PictureBox()
        Me.TimerDude = New System.Windows.Forms.Timer(Me.components)
        Me.buffer = New System.Windows.Forms.Label()
        Me.bufftimer = New System.Windows.Forms.Timer(Me.components)
        Me.Copyrights = New System.Windows.Forms.FlowLayoutPanel()
        Me.tcpLogo = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.VolumeTrack = New System.Windows.Forms.TrackBar()
        Me.VolUpTimer = New System.Windows.Forms.Timer(Me.components)
        Me.VolDownTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.SettingsButton = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Settingspanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.ListenNow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PauseButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlayButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeEmpty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Minimize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UnMute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SportsButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaikaButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RockButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorldButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainstreamButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntexnoButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiaforaButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddNewButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CreditsButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopyrightsButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MuteButton, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Facebook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HomeForm.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.BelvaNoLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Copyrights.SuspendLayout()
        CType(Me.tcpLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VolumeTrack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsButton, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Settingspanel.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListenNow
        '
        Me.ListenNow.BackColor = System.Drawing.Color.Transparent
        Me.ListenNow.Location = New System.Drawing.Point(62, 431)
        Me.ListenNow.Name = "ListenNow"
        Me.ListenNow.Size = New System.Drawing.Size(58, 58)
        Me.ListenNow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ListenNow.TabIndex = 5
        Me.ListenNow.TabStop = False
        '
        'Player
        '
        Me.Player.Enabled = True
        Me.Player.Location = New System.Drawing.Point(557, 431)
        Me.Player.Name = "Player"
        Me.Player.OcxState = CType(resources.GetObject("Player.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Player.Size = New System.Drawing.Size(212, 47)
        Me.Player.TabIndex = 2
        '
        'RadioLogo
        '
        Me.RadioLogo.BackColor = System.Drawing.Color.Transparent
        Me.RadioLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioLogo.Image = My.Resources.Resources.logo_grad
        Me.RadioLogo.Location = New System.Drawing.Point(13, 12)
        Me.RadioLogo.Name = "RadioLogo"
        Me.RadioLogo.Size = New System.Drawing.Size(89, 82)
        Me.RadioLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RadioLogo.TabIndex = 11
        Me.RadioLogo.TabStop = False
        '
        'PauseButton
        '
        Me.PauseButton.BackColor = System.Drawing.Color.Transparent
        Me.PauseButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PauseButton.Image = My.Resources.Resources.pause
        Me.PauseButton.Location = New System.Drawing.Point(373, 435)
        Me.PauseButton.Name = "PauseButton"
        Me.PauseButton.Size = New System.Drawing.Size(57, 55)
        Me.PauseButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PauseButton.TabIndex = 12
        Me.PauseButton.TabStop = False
        '
        'PlayButton
        '
        Me.PlayButton.BackColor = System.Drawing.Color.Transparent
        Me.PlayButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PlayButton.Image = My.Resources.Resources.play
        Me.PlayButton.Location = New System.Drawing.Point(373, 435)
        Me.PlayButton.Name = "PlayButton"
        Me.PlayButton.Size = New System.Drawing.Size(57, 55)
        Me.PlayButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PlayButton.TabIndex = 13
        Me.PlayButton.TabStop = False
        Me.PlayButton.Visible = False
        '
        'VolumeFull
        '
        Me.VolumeFull.Image = My.Resources.Resources.volume
        Me.VolumeFull.Location = New System.Drawing.Point(207, 507)
        Me.VolumeFull.Name = "VolumeFull"
        Me.VolumeFull.Size = New System.Drawing.Size(222, 13)
        Me.VolumeFull.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VolumeFull.TabIndex = 14
        Me.VolumeFull.TabStop = False
        '
        'VolumeMin
        '
        Me.VolumeMin.AutoSize = True
        Me.VolumeMin.BackColor = System.Drawing.Color.Transparent
        Me.VolumeMin.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.VolumeMin.Location = New System.Drawing.Point(188, 508)
        Me.VolumeMin.Name = "VolumeMin"
        Me.VolumeMin.Size = New System.Drawing.Size(13, 13)
        Me.VolumeMin.TabIndex = 15
        Me.VolumeMin.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label2.Location = New System.Drawing.Point(431, 508)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "100"
        '
        'Listen
        '
        Me.Listen.AutoSize = True
        Me.Listen.BackColor = System.Drawing.Color.Transparent
        Me.Listen.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Listen.Location = New System.Drawing.Point(542, 496)
        Me.Listen.Name = "Listen"
        Me.Listen.Size = New System.Drawing.Size(72, 13)
        Me.Listen.TabIndex = 17
        Me.Listen.Text = "Πληροφορίες"
        '
        'VolumeUp
        '
        Me.VolumeUp.BackColor = System.Drawing.Color.Transparent
        Me.VolumeUp.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VolumeUp.Image = My.Resources.Resources.volumeup
        Me.VolumeUp.Location = New System.Drawing.Point(467, 432)
        Me.VolumeUp.Name = "VolumeUp"
        Me.VolumeUp.Size = New System.Drawing.Size(43, 44)
        Me.VolumeUp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VolumeUp.TabIndex = 19
        Me.VolumeUp.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label3.Location = New System.Drawing.Point(444, 480)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Volume Up/Down"
        '
        'VolumeDown
        '
        Me.VolumeDown.BackColor = System.Drawing.Color.Transparent
        Me.VolumeDown.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VolumeDown.Image = My.Resources.Resources.volumedown1
        Me.VolumeDown.Location = New System.Drawing.Point(467, 495)
        Me.VolumeDown.Name = "VolumeDown"
        Me.VolumeDown.Size = New System.Drawing.Size(43, 44)
        Me.VolumeDown.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.VolumeDown.TabIndex = 21
        Me.VolumeDown.TabStop = False
        '
        'VolumeEmpty
        '
        Me.VolumeEmpty.Image = My.Resources.Resources.volumeg
        Me.VolumeEmpty.Location = New System.Drawing.Point(207, 507)
        Me.VolumeEmpty.Name = "VolumeEmpty"
        Me.VolumeEmpty.Size = New System.Drawing.Size(222, 13)
        Me.VolumeEmpty.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.VolumeEmpty.TabIndex = 22
        Me.VolumeEmpty.TabStop = False
        '
        'Minimize
        '
        Me.Minimize.BackColor = System.Drawing.Color.Transparent
        Me.Minimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Minimize.Image = My.Resources.Resources.close_button
        Me.Minimize.Location = New System.Drawing.Point(715, 12)
        Me.Minimize.Name = "Minimize"
        Me.Minimize.Size = New System.Drawing.Size(50, 60)
        Me.Minimize.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Minimize.TabIndex = 23
        Me.Minimize.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label4.Location = New System.Drawing.Point(21, 511)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "BelvaNo"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label5.Location = New System.Drawing.Point(59, 526)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "Dark Edition"
        '
        'UnMute
        '
        Me.UnMute.BackColor = System.Drawing.Color.Transparent
        Me.UnMute.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UnMute.Image = My.Resources.Resources.mute
        Me.UnMute.Location = New System.Drawing.Point(298, 435)
        Me.UnMute.Name = "UnMute"
        Me.UnMute.Size = New System.Drawing.Size(47, 44)
        Me.UnMute.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.UnMute.TabIndex = 26
        Me.UnMute.TabStop = False
        '
        'NewsButton
        '
        Me.NewsButton.BackColor = System.Drawing.Color.Transparent
        Me.NewsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewsButton.Image = My.Resources.Resources.ENHMERWSH_OFF2
        Me.NewsButton.Location = New System.Drawing.Point(219, 12)
        Me.NewsButton.Name = "NewsButton"
        Me.NewsButton.Size = New System.Drawing.Size(115, 36)
        Me.NewsButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.NewsButton.TabIndex = 27
        Me.NewsButton.TabStop = False
        '
        'SportsButton
        '
        Me.SportsButton.BackColor = System.Drawing.Color.Transparent
        Me.SportsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SportsButton.Image = My.Resources.Resources.ATHLITIKA_OFF
        Me.SportsButton.Location = New System.Drawing.Point(340, 12)
        Me.SportsButton.Name = "SportsButton"
        Me.SportsButton.Size = New System.Drawing.Size(115, 36)
        Me.SportsButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SportsButton.TabIndex = 28
        Me.SportsButton.TabStop = False
        '
        'LaikaButton
        '
        Me.LaikaButton.BackColor = System.Drawing.Color.Transparent
        Me.LaikaButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LaikaButton.Image = My.Resources.Resources.LAIKA_OFF
        Me.LaikaButton.Location = New System.Drawing.Point(461, 12)
        Me.LaikaButton.Name = "LaikaButton"
        Me.LaikaButton.Size = New System.Drawing.Size(115, 36)
        Me.LaikaButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LaikaButton.TabIndex = 29
        Me.LaikaButton.TabStop = False
        '
        'RockButton
        '
        Me.RockButton.BackColor = System.Drawing.Color.Transparent
        Me.RockButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RockButton.Image = My.Resources.Resources.ROCK_OFF1
        Me.RockButton.Location = New System.Drawing.Point(582, 12)
        Me.RockButton.Name = "RockButton"
        Me.RockButton.Size = New System.Drawing.Size(115, 36)
        Me.RockButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.RockButton.TabIndex = 30
        Me.RockButton.TabStop = False
        '
        'WorldButton
        '
        Me.WorldButton.BackColor = System.Drawing.Color.Transparent
        Me.WorldButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.WorldButton.Image = My.Resources.Resources.KSENA_HITS_OFF
        Me.WorldButton.Location = New System.Drawing.Point(219, 54)
        Me.WorldButton.Name = "WorldButton"
        Me.WorldButton.Size = New System.Drawing.Size(115, 36)
        Me.WorldButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.WorldButton.TabIndex = 31
        Me.WorldButton.TabStop = False
        '
        'MainstreamButton
        '
        Me.MainstreamButton.BackColor = System.Drawing.Color.Transparent
        Me.MainstreamButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MainstreamButton.Image = My.Resources.Resources.ELLHNIKA_HITS_OFF
        Me.MainstreamButton.Location = New System.Drawing.Point(340, 54)
        Me.MainstreamButton.Name = "MainstreamButton"
        Me.MainstreamButton.Size = New System.Drawing.Size(115, 36)
        Me.MainstreamButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MainstreamButton.TabIndex = 32
        Me.MainstreamButton.TabStop = False
        '
        'EntexnoButton
        '
        Me.EntexnoButton.BackColor = System.Drawing.Color.Transparent
        Me.EntexnoButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EntexnoButton.Image = My.Resources.Resources.BALLADS_OFF
        Me.EntexnoButton.Location = New System.Drawing.Point(461, 54)
        Me.EntexnoButton.Name = "EntexnoButton"
        Me.EntexnoButton.Size = New System.Drawing.Size(115, 36)
        Me.EntexnoButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.EntexnoButton.TabIndex = 33
        Me.EntexnoButton.TabStop = False
        '
        'DiaforaButton
        '
        Me.DiaforaButton.BackColor = System.Drawing.Color.Transparent
        Me.DiaforaButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DiaforaButton.Image = My.Resources.Resources.DIAFORA_OFF
        Me.DiaforaButton.Location = New System.Drawing.Point(582, 54)
        Me.DiaforaButton.Name = "DiaforaButton"
        Me.DiaforaButton.Size = New System.Drawing.Size(115, 36)
        Me.DiaforaButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.DiaforaButton.TabIndex = 34
        Me.DiaforaButton.TabStop = False
        '
        'AddNewButton
        '
        Me.AddNewButton.BackColor = System.Drawing.Color.Transparent
        Me.AddNewButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AddNewButton.Image = My.Resources.Resources.AddNew_OFF1
        Me.AddNewButton.Location = New System.Drawing.Point(204, 435)
        Me.AddNewButton.Name = "AddNewButton"
        Me.AddNewButton.Size = New System.Drawing.Size(88, 20)
        Me.AddNewButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.AddNewButton.TabIndex = 44
        Me.AddNewButton.TabStop = False
        '
        'CreditsButton
        '
        Me.CreditsButton.BackColor = System.Drawing.Color.Transparent
        Me.CreditsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CreditsButton.Image = My.Resources.Resources.credits_OFF
        Me.CreditsButton.Location = New System.Drawing.Point(204, 459)
        Me.CreditsButton.Name = "CreditsButton"
        Me.CreditsButton.Size = New System.Drawing.Size(88, 20)
        Me.CreditsButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CreditsButton.TabIndex = 45
        Me.CreditsButton.TabStop = False
        '
        'CopyrightsButton
        '
        Me.CopyrightsButton.BackColor = System.Drawing.Color.Transparent
        Me.CopyrightsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CopyrightsButton.Image = My.Resources.Resources.copyrights_OFF
        Me.CopyrightsButton.Location = New System.Drawing.Point(204, 481)
        Me.CopyrightsButton.Name = "CopyrightsButton"
        Me.CopyrightsButton.Size = New System.Drawing.Size(88, 20)
        Me.CopyrightsButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.CopyrightsButton.TabIndex = 46
        Me.CopyrightsButton.TabStop = False
        '
        'MuteButton
        '
        Me.MuteButton.BackColor = System.Drawing.Color.Transparent
        Me.MuteButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.MuteButton.Image = My.Resources.Resources.unmute
        Me.MuteButton.Location = New System.Drawing.Point(298, 435)
        Me.MuteButton.Name = "MuteButton"
        Me.MuteButton.Size = New System.Drawing.Size(47, 44)
        Me.MuteButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.MuteButton.TabIndex = 50
        Me.MuteButton.TabStop = False
        '
        'Newspanel
        '
        Me.Newspanel.BackColor = System.Drawing.Color.Transparent
        Me.Newspanel.Location = New System.Drawing.Point(816, 12)
        Me.Newspanel.Name = "Newspanel"
        Me.Newspanel.Size = New System.Drawing.Size(768, 294)
        Me.Newspanel.TabIndex = 61
        '
        'GreekHits
        '
        Me.GreekHits.BackColor = System.Drawing.Color.Transparent
        Me.GreekHits.Location = New System.Drawing.Point(816, 12)
        Me.GreekHits.Name = "GreekHits"
        Me.GreekHits.Size = New System.Drawing.Size(768, 294)
        Me.GreekHits.TabIndex = 62
        '
        'SportsPanel
        '
        Me.SportsPanel.BackColor = System.Drawing.Color.Transparent
        Me.SportsPanel.Location = New System.Drawing.Point(816, 12)
        Me.SportsPanel.Name = "SportsPanel"
        Me.SportsPanel.Size = New System.Drawing.Size(768, 294)
        Me.SportsPanel.TabIndex = 63
        '
        'RockPanel
        '
        Me.RockPanel.BackColor = System.Drawing.Color.Transparent
        Me.RockPanel.Location = New System.Drawing.Point(816, 12)
        Me.RockPanel.Name = "RockPanel"
        Me.RockPanel.Size = New System.Drawing.Size(768, 294)
        Me.RockPanel.TabIndex = 64
        '
        'LaikaPanel
        '
        Me.LaikaPanel.AutoScroll = True
        Me.LaikaPanel.BackColor = System.Drawing.Color.Transparent
        Me.LaikaPanel.Location = New System.Drawing.Point(816, 12)
        Me.LaikaPanel.Name = "LaikaPanel"
        Me.LaikaPanel.Size = New System.Drawing.Size(768, 294)
        Me.LaikaPanel.TabIndex = 65
        '
        'BalladsPanel
        '
        Me.BalladsPanel.BackColor = System.Drawing.Color.Transparent
        Me.BalladsPanel.Location = New System.Drawing.Point(816, 12)
        Me.BalladsPanel.Name = "BalladsPanel"
        Me.BalladsPanel.Size = New System.Drawing.Size(768, 294)
        Me.BalladsPanel.TabIndex = 71
        '
        'DiaforaPanel
        '
        Me.DiaforaPanel.BackColor = System.Drawing.Color.Transparent
        Me.DiaforaPanel.Location = New System.Drawing.Point(816, 12)
        Me.DiaforaPanel.Name = "DiaforaPanel"
        Me.DiaforaPanel.Size = New System.Drawing.Size(768, 294)
        Me.DiaforaPanel.TabIndex = 65
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label17.Location = New System.Drawing.Point(25, 23)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(249, 13)
        Me.Label17.TabIndex = 65
        Me.Label17.Text = "Καλώς ήλθατε στην νέα έκδοση του BelvaNo."
        '
        'Facebook
        '
        Me.Facebook.BackColor = System.Drawing.Color.Transparent
        Me.Facebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Facebook.Image = My.Resources.Resources.FacebookButton
        Me.Facebook.Location = New System.Drawing.Point(558, 38)
        Me.Facebook.Name = "Facebook"
        Me.Facebook.Size = New System.Drawing.Size(109, 109)
        Me.Facebook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Facebook.TabIndex = 66
        Me.Facebook.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label18.Location = New System.Drawing.Point(524, 162)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(168, 13)
        Me.Label18.TabIndex = 67
        Me.Label18.Text = "Ακολουθήστε μας στο Facebook"
        '
        'HomeForm
        '
        Me.HomeForm.BackColor = System.Drawing.Color.Transparent
        Me.HomeForm.Controls.Add(Me.Facebook)
        Me.HomeForm.Controls.Add(Me.Label18)
        Me.HomeForm.Controls.Add(Me.Label17)
        Me.HomeForm.Location = New System.Drawing.Point(11, 118)
        Me.HomeForm.Name = "HomeForm"
        Me.HomeForm.Size = New System.Drawing.Size(768, 294)
        Me.HomeForm.TabIndex = 69
        '
        'WorldHits
        '
        Me.WorldHits.BackColor = System.Drawing.Color.Transparent
        Me.WorldHits.Location = New System.Drawing.Point(816, 12)
        Me.WorldHits.Name = "WorldHits"
        Me.WorldHits.Size = New System.Drawing.Size(768, 294)
        Me.WorldHits.TabIndex = 69
        '
        'BelvaNoNotify
        '
        Me.BelvaNoNotify.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.BelvaNoNotify.BalloonTipText = "Πατήστε διπλό κλικ στο εικονίδιο για μεγιστοποίηση"
        Me.BelvaNoNotify.BalloonTipTitle = "Χρειάζεστε βοήθεια;"
        Me.BelvaNoNotify.ContextMenuStrip = Me.ContextMenuStrip1
        Me.BelvaNoNotify.Icon = CType(resources.GetObject("BelvaNoNotify.Icon"), System.Drawing.Icon)
        Me.BelvaNoNotify.Text = "BelvaNo"
        Me.BelvaNoNotify.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΠροσθήκηΝέουΣταθμούToolStripMenuItem, Me.ΚατηγορίεςToolStripMenuItem, Me.CreditsToolStripMenuItem, Me.CopyrightsToolStripMenuItem, Me.MuteToolStripMenuItem, Me.ΈξοδοςToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(211, 136)
        '
        'ΠροσθήκηΝέουΣταθμούToolStripMenuItem
        '
        Me.ΠροσθήκηΝέουΣταθμούToolStripMenuItem.Name = "ΠροσθήκηΝέουΣταθμούToolStripMenuItem"
        Me.ΠροσθήκηΝέουΣταθμούToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ΠροσθήκηΝέουΣταθμούToolStripMenuItem.Text = "Προσθήκη νέου σταθμού"
        '
        'ΚατηγορίεςToolStripMenuItem
        '
        Me.ΚατηγορίεςToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ΕνημέρωσηToolStripMenuItem, Me.ΑθλητικάToolStripMenuItem, Me.ΛαϊκάToolStripMenuItem, Me.RockToolStripMenuItem, Me.ΞέναHitsToolStripMenuItem, Me.ΕλληνικάHitsToolStripMenuItem, Me.BalladsToolStripMenuItem, Me.ΔιάφοραToolStripMenuItem})
        Me.ΚατηγορίεςToolStripMenuItem.Name = "ΚατηγορίεςToolStripMenuItem"
        Me.ΚατηγορίεςToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ΚατηγορίεςToolStripMenuItem.Text = "Κατηγορίες"
        '
        'ΕνημέρωσηToolStripMenuItem
        '
        Me.ΕνημέρωσηToolStripMenuItem.Name = "ΕνημέρωσηToolStripMenuItem"
        Me.ΕνημέρωσηToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΕνημέρωσηToolStripMenuItem.Text = "Ενημέρωση"
        '
        'ΑθλητικάToolStripMenuItem
        '
        Me.ΑθλητικάToolStripMenuItem.Name = "ΑθλητικάToolStripMenuItem"
        Me.ΑθλητικάToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΑθλητικάToolStripMenuItem.Text = "Αθλητικά"
        '
        'ΛαϊκάToolStripMenuItem
        '
        Me.ΛαϊκάToolStripMenuItem.Name = "ΛαϊκάToolStripMenuItem"
        Me.ΛαϊκάToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΛαϊκάToolStripMenuItem.Text = "Λαϊκά"
        '
        'RockToolStripMenuItem
        '
        Me.RockToolStripMenuItem.Name = "RockToolStripMenuItem"
        Me.RockToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.RockToolStripMenuItem.Text = "Rock"
        '
        'ΞέναHitsToolStripMenuItem
        '
        Me.ΞέναHitsToolStripMenuItem.Name = "ΞέναHitsToolStripMenuItem"
        Me.ΞέναHitsToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΞέναHitsToolStripMenuItem.Text = "Ξένα Hits"
        '
        'ΕλληνικάHitsToolStripMenuItem
        '
        Me.ΕλληνικάHitsToolStripMenuItem.Name = "ΕλληνικάHitsToolStripMenuItem"
        Me.ΕλληνικάHitsToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΕλληνικάHitsToolStripMenuItem.Text = "Ελληνικά Hits"
        '
        'BalladsToolStripMenuItem
        '
        Me.BalladsToolStripMenuItem.Name = "BalladsToolStripMenuItem"
        Me.BalladsToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.BalladsToolStripMenuItem.Text = "Ballads"
        '
        'ΔιάφοραToolStripMenuItem
        '
        Me.ΔιάφοραToolStripMenuItem.Name = "ΔιάφοραToolStripMenuItem"
        Me.ΔιάφοραToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ΔιάφοραToolStripMenuItem.Text = "Διάφορα"
        '
        'CreditsToolStripMenuItem
        '
        Me.CreditsToolStripMenuItem.Name = "CreditsToolStripMenuItem"
        Me.CreditsToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CreditsToolStripMenuItem.Text = "Credits"
        '
        'CopyrightsToolStripMenuItem
        '
        Me.CopyrightsToolStripMenuItem.Name = "CopyrightsToolStripMenuItem"
        Me.CopyrightsToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CopyrightsToolStripMenuItem.Text = "Copyrights"
        '
        'MuteToolStripMenuItem
        '
        Me.MuteToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.MuteToolStripMenuItem.Name = "MuteToolStripMenuItem"
        Me.MuteToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.MuteToolStripMenuItem.Text = "Mute"
        '
        'ΈξοδοςToolStripMenuItem
        '
        Me.ΈξοδοςToolStripMenuItem.Name = "ΈξοδοςToolStripMenuItem"
        Me.ΈξοδοςToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.ΈξοδοςToolStripMenuItem.Text = "Έξοδος"
        '
        'BelvaNoLogo
        '
        Me.BelvaNoLogo.BackColor = System.Drawing.Color.Transparent
        Me.BelvaNoLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BelvaNoLogo.Image = My.Resources.Resources.de
        Me.BelvaNoLogo.Location = New System.Drawing.Point(114, 13)
        Me.BelvaNoLogo.Name = "BelvaNoLogo"
        Me.BelvaNoLogo.Size = New System.Drawing.Size(97, 30)
        Me.BelvaNoLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BelvaNoLogo.TabIndex = 70
        Me.BelvaNoLogo.TabStop = False
        '
        'TimerDude
        '
        Me.TimerDude.Interval = 8000
        '
        'buffer
        '
        Me.buffer.AutoSize = True
        Me.buffer.BackColor = System.Drawing.Color.Transparent
        Me.buffer.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.buffer.Location = New System.Drawing.Point(542, 524)
        Me.buffer.Name = "buffer"
        Me.buffer.Size = New System.Drawing.Size(126, 13)
        Me.buffer.TabIndex = 84
        Me.buffer.Text = "Αναμονή για σύνδεση..."
        '
        'Copyrights
        '
        Me.Copyrights.BackColor = System.Drawing.Color.Transparent
        Me.Copyrights.Controls.Add(Me.tcpLogo)
        Me.Copyrights.Controls.Add(Me.Label6)
        Me.Copyrights.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.Copyrights.Location = New System.Drawing.Point(816, 12)
        Me.Copyrights.Name = "Copyrights"
        Me.Copyrights.Size = New System.Drawing.Size(768, 294)
        Me.Copyrights.TabIndex = 63
        '
        'tcpLogo
        '
        Me.tcpLogo.Image = My.Resources.Resources.logo41
        Me.tcpLogo.Location = New System.Drawing.Point(3, 3)
        Me.tcpLogo.Name = "tcpLogo"
        Me.tcpLogo.Size = New System.Drawing.Size(112, 38)
        Me.tcpLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.tcpLogo.TabIndex = 67
        Me.tcpLogo.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label6.Location = New System.Drawing.Point(0, 49)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(569, 13)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "To BelvaNo είναι μία ΔΩΡΕΑΝ εφαρμογή για το κοινό και σκοπό έχει να προσφέρει ευκ" & _
    "ολία στον χρήστη του "
        '
        'VolumeTrack
        '
        Me.VolumeTrack.AutoSize = False
        Me.VolumeTrack.BackColor = System.Drawing.Color.FromArgb(CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer), CType(CType(22, Byte), Integer))
        Me.VolumeTrack.LargeChange = 10
        Me.VolumeTrack.Location = New System.Drawing.Point(194, 511)
        Me.VolumeTrack.Margin = New System.Windows.Forms.Padding(0)
        Me.VolumeTrack.Maximum = 100
        Me.VolumeTrack.Name = "VolumeTrack"
        Me.VolumeTrack.Size = New System.Drawing.Size(248, 28)
        Me.VolumeTrack.TabIndex = 85
        Me.VolumeTrack.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.VolumeTrack.Value = 50
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(1651, 52)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.TabIndex = 86
        Me.WebBrowser1.Url = New System.Uri("http://www.stationplayer.example/livecount.php", System.UriKind.Absolute)
        Me.WebBrowser1.Visible = False
        '
        'SettingsButton
        '
        Me.SettingsButton.BackColor = System.Drawing.Color.Transparent
        Me.SettingsButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SettingsButton.Image = My.Resources.Resources.settings_OFF
        Me.SettingsButton.Location = New System.Drawing.Point(119, 69)
        Me.SettingsButton.Name = "SettingsButton"
        Me.SettingsButton.Size = New System.Drawing.Size(88, 20)
        Me.SettingsButton.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SettingsButton.TabIndex = 89
        Me.SettingsButton.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(1638, 15)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(59, 13)
        Me.LinkLabel1.TabIndex = 90
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "LinkLabel1"
        '
        'Settingspanel
        '
        Me.Settingspanel.BackColor = System.Drawing.Color.Transparent
        Me.Settingspanel.Controls.Add(Me.PictureBox4)
        Me.Settingspanel.Controls.Add(Me.PictureBox3)
        Me.Settingspanel.Controls.Add(Me.PictureBox5)
        Me.Settingspanel.Controls.Add(Me.PictureBox6)
        Me.Settingspanel.Controls.Add(Me.PictureBox7)
        Me.Settingspanel.Controls.Add(Me.PictureBox8)
        Me.Settingspanel.Controls.Add(Me.PictureBox9)
        Me.Settingspanel.Controls.Add(Me.Button1)
        Me.Settingspanel.Location = New System.Drawing.Point(816, 12)
        Me.Settingspanel.Name = "Settingspanel"
        Me.Settingspanel.Size = New System.Drawing.Size(768, 294)
        Me.Settingspanel.TabIndex = 63
        '
        'PictureBox4
        '
        Me.PictureBox4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox4.Image = My.Resources.Resources.loading1
        Me.PictureBox4.Location = New System.Drawing.Point(3, 3)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(186, 118)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 7
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Image = My.Resources.Resources.anim_loading
        Me.PictureBox3.Location = New System.Drawing.Point(195, 3)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(186, 118)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 8
        Me.PictureBox3.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox5.Image = My.Resources.Resources.ice_loading2
        Me.PictureBox5.Location = New System.Drawing.Point(387, 3)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(186, 118)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 9
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox6.Image = My.Resources.Resources.dota_loading
        Me.PictureBox6.Location = New System.Drawing.Point(579, 3)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(186, 118)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox7.Image = My.Resources.Resources.uefa_loading
        Me.PictureBox7.Location = New System.Drawing.Point(3, 127)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(186, 118)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 11
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox8.Image = My.Resources.Resources.nature_loading
        Me.PictureBox8.Location = New System.Drawing.Point(195, 127)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(186, 118)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 12
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox9.Image = My.Resources.Resources.dali_loading
        Me.PictureBox9.Location = New System.Drawing.Point(387, 127)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(186, 118)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 13
        Me.PictureBox9.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(579, 127)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BelvaNoMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer), CType(CType(15, Byte), Integer))
        Me.BackgroundImage = My.Resources.Resources.dark_background
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(780, 550)
        Me.Controls.Add(Me.MuteButton)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.SettingsButton)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.buffer)
        Me.Controls.Add(Me.BelvaNoLogo)
        Me.Controls.Add(Me.HomeForm)
        Me.Controls.Add(Me.CopyrightsButton)
        Me.Controls.Add(Me.CreditsButton)
        Me.Controls.Add(Me.AddNewButton)
        Me.Controls.Add(Me.DiaforaButton)
        Me.Controls.Add(Me.EntexnoButton)
        Me.Controls.Add(Me.MainstreamButton)
        Me.Controls.Add(Me.WorldButton)
        Me.Controls.Add(Me.RockButton)
        Me.Controls.Add(Me.LaikaButton)
        Me.Controls.Add(Me.SportsButton)
        Me.Controls.Add(Me.NewsButton)
        Me.Controls.Add(Me.UnMute)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Minimize)
        Me.Controls.Add(Me.VolumeDown)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.VolumeUp)
        Me.Controls.Add(Me.Listen)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.VolumeMin)
        Me.Controls.Add(Me.VolumeFull)
        Me.Controls.Add(Me.PlayButton)
        Me.Controls.Add(Me.PauseButton)
        Me.Controls.Add(Me.RadioLogo)
        Me.Controls.Add(Me.ListenNow)
        Me.Controls.Add(Me.Player)
        Me.Controls.Add(Me.VolumeEmpty)
        Me.Controls.Add(Me.VolumeTrack)
        Me.Controls.Add(Me.LaikaPanel)
        Me.Controls.Add(Me.RockPanel)
        Me.Controls.Add(Me.BalladsPanel)
        Me.Controls.Add(Me.Settingspanel)
        Me.Controls.Add(Me.Newspanel)
        Me.Controls.Add(Me.SportsPanel)
        Me.Controls.Add(Me.WorldHits)
        Me.Controls.Add(Me.Copyrights)
        Me.Controls.Add(Me.DiaforaPanel)
        Me.Controls.Add(Me.GreekHits)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "BelvaNoMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BelvaNo - All Radios by Contoso Labs version 1.0"
        CType(Me.ListenNow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Player, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PauseButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlayButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeEmpty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Minimize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UnMute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SportsButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaikaButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RockButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorldButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainstreamButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntexnoButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiaforaButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddNewButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CreditsButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopyrightsButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MuteButton, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Facebook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HomeForm.ResumeLayout(False)
        Me.HomeForm.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.BelvaNoLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Copyrights.ResumeLayout(False)
        Me.Copyrights.PerformLayout()
        CType(Me.tcpLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VolumeTrack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsButton, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Settingspanel.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Player As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents ListenNow As System.Windows.Forms.PictureBox
    Friend WithEvents RadioLogo As System.Windows.Forms.PictureBox
    Friend WithEvents PauseButton As System.Windows.Forms.PictureBox
    Friend WithEvents PlayButton As System.Windows.Forms.PictureBox
    Friend WithEvents VolumeFull As System.Windows.Forms.PictureBox
    Friend WithEvents VolumeMin As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Listen As System.Windows.Forms.Label
    Friend WithEvents VolumeUp As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents VolumeDown As System.Windows.Forms.PictureBox
    Friend WithEvents VolumeEmpty As System.Windows.Forms.PictureBox
    Friend WithEvents Minimize As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents UnMute As System.Windows.Forms.PictureBox
    Friend WithEvents NewsButton As System.Windows.Forms.PictureBox
    Friend WithEvents SportsButton As System.Windows.Forms.PictureBox
    Friend WithEvents LaikaButton As System.Windows.Forms.PictureBox
    Friend WithEvents RockButton As System.Windows.Forms.PictureBox
    Friend WithEvents WorldButton As System.Windows.Forms.PictureBox
    Friend WithEvents MainstreamButton As System.Windows.Forms.PictureBox
    Friend WithEvents EntexnoButton As System.Windows.Forms.PictureBox
    Friend WithEvents DiaforaButton As System.Windows.Forms.PictureBox
    Friend WithEvents AddNewButton As System.Windows.Forms.PictureBox
    Friend WithEvents CreditsButton As System.Windows.Forms.PictureBox
    Friend WithEvents CopyrightsButton As System.Windows.Forms.PictureBox
    Friend WithEvents MuteButton As System.Windows.Forms.PictureBox
    Friend WithEvents Newspanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents GreekHits As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SportsPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents RockPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LaikaPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents DiaforaPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Facebook As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents HomeForm As System.Windows.Forms.Panel
    Friend WithEvents BelvaNoNotify As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ΈξοδοςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BelvaNoLogo As System.Windows.Forms.PictureBox
    Friend WithEvents ΠροσθήκηΝέουΣταθμούToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyrightsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΚατηγορίεςToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΕνημέρωσηToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΑθλητικάToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΛαϊκάToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΔιάφοραToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalladsPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents WorldHits As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TimerDude As System.Windows.Forms.Timer
    Friend WithEvents buffer As System.Windows.Forms.Label
    Friend WithEvents bufftimer As System.Windows.Forms.Timer
    Friend WithEvents Copyrights As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents tcpLogo As System.Windows.Forms.PictureBox
    Friend WithEvents MuteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VolumeTrack As System.Windows.Forms.TrackBar
    Friend WithEvents VolUpTimer As System.Windows.Forms.Timer
    Friend WithEvents VolDownTimer As System.Windows.Forms.Timer
    Friend WithEvents ΞέναHitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ΕλληνικάHitsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalladsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents SettingsButton As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Settingspanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

End Class
