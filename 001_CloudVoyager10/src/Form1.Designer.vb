<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GoogleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YahooToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.YouTubeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.holdprogressbar = New System.Windows.Forms.Timer(Me.components)
        Me.bmhold = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ShowProgramToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearAllHistoryToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadAcceleratorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportABugToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.progresslabel = New System.Windows.Forms.Label
        Me.updatecheck = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip
        Me.WeatherStripButton = New System.Windows.Forms.ToolStripButton
        Me.bm1 = New System.Windows.Forms.ToolStripButton
        Me.bm2 = New System.Windows.Forms.ToolStripButton
        Me.bm3 = New System.Windows.Forms.ToolStripButton
        Me.bm4 = New System.Windows.Forms.ToolStripButton
        Me.bm5 = New System.Windows.Forms.ToolStripButton
        Me.bm6 = New System.Windows.Forms.ToolStripButton
        Me.bm7 = New System.Windows.Forms.ToolStripButton
        Me.bm8 = New System.Windows.Forms.ToolStripButton
        Me.bm9 = New System.Windows.Forms.ToolStripButton
        Me.bm10 = New System.Windows.Forms.ToolStripButton
        Me.bm11 = New System.Windows.Forms.ToolStripButton
        Me.bm12 = New System.Windows.Forms.ToolStripButton
        Me.bm13 = New System.Windows.Forms.ToolStripButton
        Me.bm14 = New System.Windows.Forms.ToolStripButton
        Me.bm15 = New System.Windows.Forms.ToolStripButton
        Me.bm16 = New System.Windows.Forms.ToolStripButton
        Me.bm17 = New System.Windows.Forms.ToolStripButton
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewTabToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseTab = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.PagePropertiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.PageSourceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutCtrlXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyCtrlCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteCtrlVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteDelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.SelectCtrlAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PageSourceToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearAllHistoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddToBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddToToolbarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditBookmarksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.GoToBookmarkedPageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.DownloadsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DownloadYoutubeVideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Savepasswordmenuitem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.StartPrivateBrowsingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClearAllHistoryToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.ReportABugToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.TermsAndConditionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GoogleToolStripMenuItem, Me.YahooToolStripMenuItem, Me.YouTubeToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(128, 70)
        '
        'GoogleToolStripMenuItem
        '
        Me.GoogleToolStripMenuItem.Name = "GoogleToolStripMenuItem"
        Me.GoogleToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.GoogleToolStripMenuItem.Text = "Google"
        '
        'YahooToolStripMenuItem
        '
        Me.YahooToolStripMenuItem.Name = "YahooToolStripMenuItem"
        Me.YahooToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.YahooToolStripMenuItem.Text = "Yahoo"
        '
        'YouTubeToolStripMenuItem
        '
        Me.YouTubeToolStripMenuItem.Name = "YouTubeToolStripMenuItem"
        Me.YouTubeToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.YouTubeToolStripMenuItem.Text = "YouTube"
        '
        'Timer2
        '
        Me.Timer2.Interval = 1500
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.ImageList = Me.ImageList1
        Me.TabControl1.Location = New System.Drawing.Point(0, 104)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(944, 300)
        Me.TabControl1.TabIndex = 12
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.WebBrowser1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(936, 273)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Home Page"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(940, 270)
        Me.WebBrowser1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(722, 35)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(184, 22)
        Me.TextBox2.TabIndex = 14
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(209, 35)
        Me.TextBox1.MinimumSize = New System.Drawing.Size(100, 20)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(445, 22)
        Me.TextBox1.TabIndex = 13
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar1.Location = New System.Drawing.Point(800, 404)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(122, 15)
        Me.ProgressBar1.TabIndex = 16
        Me.ProgressBar1.Visible = False
        '
        'holdprogressbar
        '
        Me.holdprogressbar.Interval = 800
        '
        'bmhold
        '
        Me.bmhold.Interval = 200
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip2
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Cloud Voyager"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowProgramToolStripMenuItem, Me.ClearAllHistoryToolStripMenuItem2, Me.DownloadAcceleratorToolStripMenuItem, Me.AboutToolStripMenuItem1, Me.ReportABugToolStripMenuItem1, Me.ExitToolStripMenuItem1})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(191, 136)
        '
        'ShowProgramToolStripMenuItem
        '
        Me.ShowProgramToolStripMenuItem.Name = "ShowProgramToolStripMenuItem"
        Me.ShowProgramToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ShowProgramToolStripMenuItem.Text = "Show Program"
        '
        'ClearAllHistoryToolStripMenuItem2
        '
        Me.ClearAllHistoryToolStripMenuItem2.Name = "ClearAllHistoryToolStripMenuItem2"
        Me.ClearAllHistoryToolStripMenuItem2.Size = New System.Drawing.Size(190, 22)
        Me.ClearAllHistoryToolStripMenuItem2.Text = "Clear All History"
        '
        'DownloadAcceleratorToolStripMenuItem
        '
        Me.DownloadAcceleratorToolStripMenuItem.Name = "DownloadAcceleratorToolStripMenuItem"
        Me.DownloadAcceleratorToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.DownloadAcceleratorToolStripMenuItem.Text = "Download Accelerator"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        Me.AboutToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.AboutToolStripMenuItem1.Text = "About"
        '
        'ReportABugToolStripMenuItem1
        '
        Me.ReportABugToolStripMenuItem1.Name = "ReportABugToolStripMenuItem1"
        Me.ReportABugToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.ReportABugToolStripMenuItem1.Text = "Report a Bug"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'progresslabel
        '
        Me.progresslabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.progresslabel.AutoSize = True
        Me.progresslabel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.progresslabel.Location = New System.Drawing.Point(6, 406)
        Me.progresslabel.Name = "progresslabel"
        Me.progresslabel.Size = New System.Drawing.Size(0, 14)
        Me.progresslabel.TabIndex = 19
        '
        'updatecheck
        '
        Me.updatecheck.Interval = 3000
        '
        'PictureBox4
        '
        Me.PictureBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox4.Image = My.Resources.Resources.na
        Me.PictureBox4.Location = New System.Drawing.Point(657, 35)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(26, 22)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 18
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(214, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(247, Byte), Integer))
        Me.PictureBox3.Location = New System.Drawing.Point(187, 36)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(20, 20)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 17
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Location = New System.Drawing.Point(700, 35)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(22, 22)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 15
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 66)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(944, 13)
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip2.AutoSize = False
        Me.ToolStrip2.BackgroundImage = CType(resources.GetObject("ToolStrip2.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip2.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WeatherStripButton, Me.bm1, Me.bm2, Me.bm3, Me.bm4, Me.bm5, Me.bm6, Me.bm7, Me.bm8, Me.bm9, Me.bm10, Me.bm11, Me.bm12, Me.bm13, Me.bm14, Me.bm15, Me.bm16, Me.bm17})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 76)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(1556, 25)
        Me.ToolStrip2.Stretch = True
        Me.ToolStrip2.TabIndex = 7
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'WeatherStripButton
        '
        Me.WeatherStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.WeatherStripButton.Image = CType(resources.GetObject("WeatherStripButton.Image"), System.Drawing.Image)
        Me.WeatherStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.WeatherStripButton.Name = "WeatherStripButton"
        Me.WeatherStripButton.Size = New System.Drawing.Size(85, 22)
        Me.WeatherStripButton.Text = "Check Weather"
        '
        'bm1
        '
        Me.bm1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm1.Image = CType(resources.GetObject("bm1.Image"), System.Drawing.Image)
        Me.bm1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm1.Name = "bm1"
        Me.bm1.Size = New System.Drawing.Size(83, 22)
        Me.bm1.Text = "111111111111"
        Me.bm1.Visible = False
        '
        'bm2
        '
        Me.bm2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm2.Image = CType(resources.GetObject("bm2.Image"), System.Drawing.Image)
        Me.bm2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm2.Name = "bm2"
        Me.bm2.Size = New System.Drawing.Size(83, 22)
        Me.bm2.Text = "111111111111"
        Me.bm2.Visible = False
        '
        'bm3
        '
        Me.bm3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm3.Image = CType(resources.GetObject("bm3.Image"), System.Drawing.Image)
        Me.bm3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm3.Name = "bm3"
        Me.bm3.Size = New System.Drawing.Size(83, 22)
        Me.bm3.Text = "111111111111"
        Me.bm3.Visible = False
        '
        'bm4
        '
        Me.bm4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm4.Image = CType(resources.GetObject("bm4.Image"), System.Drawing.Image)
        Me.bm4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm4.Name = "bm4"
        Me.bm4.Size = New System.Drawing.Size(83, 22)
        Me.bm4.Text = "111111111111"
        Me.bm4.Visible = False
        '
        'bm5
        '
        Me.bm5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm5.Image = CType(resources.GetObject("bm5.Image"), System.Drawing.Image)
        Me.bm5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm5.Name = "bm5"
        Me.bm5.Size = New System.Drawing.Size(83, 22)
        Me.bm5.Text = "111111111111"
        Me.bm5.Visible = False
        '
        'bm6
        '
        Me.bm6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm6.Image = CType(resources.GetObject("bm6.Image"), System.Drawing.Image)
        Me.bm6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm6.Name = "bm6"
        Me.bm6.Size = New System.Drawing.Size(83, 22)
        Me.bm6.Text = "111111111111"
        Me.bm6.Visible = False
        '
        'bm7
        '
        Me.bm7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm7.Image = CType(resources.GetObject("bm7.Image"), System.Drawing.Image)
        Me.bm7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm7.Name = "bm7"
        Me.bm7.Size = New System.Drawing.Size(83, 22)
        Me.bm7.Text = "111111111111"
        Me.bm7.Visible = False
        '
        'bm8
        '
        Me.bm8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm8.Image = CType(resources.GetObject("bm8.Image"), System.Drawing.Image)
        Me.bm8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm8.Name = "bm8"
        Me.bm8.Size = New System.Drawing.Size(83, 22)
        Me.bm8.Text = "111111111111"
        Me.bm8.Visible = False
        '
        'bm9
        '
        Me.bm9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm9.Image = CType(resources.GetObject("bm9.Image"), System.Drawing.Image)
        Me.bm9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm9.Name = "bm9"
        Me.bm9.Size = New System.Drawing.Size(83, 22)
        Me.bm9.Text = "111111111111"
        Me.bm9.Visible = False
        '
        'bm10
        '
        Me.bm10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm10.Image = CType(resources.GetObject("bm10.Image"), System.Drawing.Image)
        Me.bm10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm10.Name = "bm10"
        Me.bm10.Size = New System.Drawing.Size(83, 22)
        Me.bm10.Text = "111111111111"
        Me.bm10.Visible = False
        '
        'bm11
        '
        Me.bm11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm11.Image = CType(resources.GetObject("bm11.Image"), System.Drawing.Image)
        Me.bm11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm11.Name = "bm11"
        Me.bm11.Size = New System.Drawing.Size(83, 22)
        Me.bm11.Text = "111111111111"
        Me.bm11.Visible = False
        '
        'bm12
        '
        Me.bm12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm12.Image = CType(resources.GetObject("bm12.Image"), System.Drawing.Image)
        Me.bm12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm12.Name = "bm12"
        Me.bm12.Size = New System.Drawing.Size(83, 22)
        Me.bm12.Text = "111111111111"
        Me.bm12.Visible = False
        '
        'bm13
        '
        Me.bm13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm13.Image = CType(resources.GetObject("bm13.Image"), System.Drawing.Image)
        Me.bm13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm13.Name = "bm13"
        Me.bm13.Size = New System.Drawing.Size(83, 22)
        Me.bm13.Text = "111111111111"
        Me.bm13.Visible = False
        '
        'bm14
        '
        Me.bm14.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm14.Image = CType(resources.GetObject("bm14.Image"), System.Drawing.Image)
        Me.bm14.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm14.Name = "bm14"
        Me.bm14.Size = New System.Drawing.Size(83, 22)
        Me.bm14.Text = "111111111111"
        Me.bm14.Visible = False
        '
        'bm15
        '
        Me.bm15.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm15.Image = CType(resources.GetObject("bm15.Image"), System.Drawing.Image)
        Me.bm15.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm15.Name = "bm15"
        Me.bm15.Size = New System.Drawing.Size(83, 22)
        Me.bm15.Text = "111111111111"
        Me.bm15.Visible = False
        '
        'bm16
        '
        Me.bm16.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm16.Image = CType(resources.GetObject("bm16.Image"), System.Drawing.Image)
        Me.bm16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm16.Name = "bm16"
        Me.bm16.Size = New System.Drawing.Size(83, 22)
        Me.bm16.Text = "111111111111"
        Me.bm16.Visible = False
        '
        'bm17
        '
        Me.bm17.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.bm17.Image = CType(resources.GetObject("bm17.Image"), System.Drawing.Image)
        Me.bm17.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.bm17.Name = "bm17"
        Me.bm17.Size = New System.Drawing.Size(83, 22)
        Me.bm17.Text = "111111111111"
        Me.bm17.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackgroundImage = CType(resources.GetObject("ToolStrip1.BackgroundImage"), System.Drawing.Image)
        Me.ToolStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton5, Me.ToolStripButton4, Me.ToolStripButton3, Me.ToolStripButton2, Me.ToolStripButton1, Me.ToolStripButton6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 23)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(945, 47)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 8
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.AutoSize = False
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 35)
        Me.ToolStripButton5.Text = "Back"
        Me.ToolStripButton5.ToolTipText = "Back"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.AutoSize = False
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(34, 36)
        Me.ToolStripButton4.Text = "Forward"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(28, 44)
        Me.ToolStripButton3.Text = "Reload"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 44)
        Me.ToolStripButton2.Text = "Stop"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 44)
        Me.ToolStripButton1.Text = "Home"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripButton6.AutoSize = False
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(36, 35)
        Me.ToolStripButton6.Text = "Search"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AutoSize = False
        Me.MenuStrip1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HistoryToolStripMenuItem, Me.BookmarksToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip1.Size = New System.Drawing.Size(944, 23)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.NewTabToolStripMenuItem, Me.CloseTab, Me.ToolStripSeparator3, Me.PagePropertiesToolStripMenuItem, Me.ToolStripSeparator4, Me.PageSourceToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 19)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        Me.NewWindowToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.NewWindowToolStripMenuItem.Text = "New Window"
        '
        'NewTabToolStripMenuItem
        '
        Me.NewTabToolStripMenuItem.Name = "NewTabToolStripMenuItem"
        Me.NewTabToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.NewTabToolStripMenuItem.Text = "New Tab "
        '
        'CloseTab
        '
        Me.CloseTab.Name = "CloseTab"
        Me.CloseTab.Size = New System.Drawing.Size(161, 22)
        Me.CloseTab.Text = "Close Tab "
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(158, 6)
        '
        'PagePropertiesToolStripMenuItem
        '
        Me.PagePropertiesToolStripMenuItem.Name = "PagePropertiesToolStripMenuItem"
        Me.PagePropertiesToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.PagePropertiesToolStripMenuItem.Text = "Page Properties"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(158, 6)
        '
        'PageSourceToolStripMenuItem
        '
        Me.PageSourceToolStripMenuItem.Name = "PageSourceToolStripMenuItem"
        Me.PageSourceToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.PageSourceToolStripMenuItem.Text = "Page Source"
        '
        'PrintPreviewToolStripMenuItem
        '
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        Me.PrintPreviewToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.PrintPreviewToolStripMenuItem.Text = "Print Preview"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(158, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutCtrlXToolStripMenuItem, Me.CopyCtrlCToolStripMenuItem, Me.PasteCtrlVToolStripMenuItem, Me.DeleteDelToolStripMenuItem, Me.ToolStripSeparator2, Me.SelectCtrlAToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(37, 19)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'CutCtrlXToolStripMenuItem
        '
        Me.CutCtrlXToolStripMenuItem.Name = "CutCtrlXToolStripMenuItem"
        Me.CutCtrlXToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CutCtrlXToolStripMenuItem.Text = "Cut           (Ctrl + X)"
        '
        'CopyCtrlCToolStripMenuItem
        '
        Me.CopyCtrlCToolStripMenuItem.Name = "CopyCtrlCToolStripMenuItem"
        Me.CopyCtrlCToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.CopyCtrlCToolStripMenuItem.Text = "Copy        (Ctrl + C)"
        '
        'PasteCtrlVToolStripMenuItem
        '
        Me.PasteCtrlVToolStripMenuItem.Name = "PasteCtrlVToolStripMenuItem"
        Me.PasteCtrlVToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.PasteCtrlVToolStripMenuItem.Text = "Paste       (Ctrl + V)"
        '
        'DeleteDelToolStripMenuItem
        '
        Me.DeleteDelToolStripMenuItem.Name = "DeleteDelToolStripMenuItem"
        Me.DeleteDelToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DeleteDelToolStripMenuItem.Text = "Delete      (Del)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(180, 6)
        '
        'SelectCtrlAToolStripMenuItem
        '
        Me.SelectCtrlAToolStripMenuItem.Name = "SelectCtrlAToolStripMenuItem"
        Me.SelectCtrlAToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.SelectCtrlAToolStripMenuItem.Text = "Select All   (Ctrl + A)"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadToolStripMenuItem, Me.StopToolStripMenuItem, Me.PageSourceToolStripMenuItem1})
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(41, 19)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ReloadToolStripMenuItem.Text = "Reload"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'PageSourceToolStripMenuItem1
        '
        Me.PageSourceToolStripMenuItem1.Name = "PageSourceToolStripMenuItem1"
        Me.PageSourceToolStripMenuItem1.Size = New System.Drawing.Size(145, 22)
        Me.PageSourceToolStripMenuItem1.Text = "Page Source"
        '
        'HistoryToolStripMenuItem
        '
        Me.HistoryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewHistoryToolStripMenuItem, Me.ClearAllHistoryToolStripMenuItem})
        Me.HistoryToolStripMenuItem.Name = "HistoryToolStripMenuItem"
        Me.HistoryToolStripMenuItem.Size = New System.Drawing.Size(53, 19)
        Me.HistoryToolStripMenuItem.Text = "History"
        '
        'ViewHistoryToolStripMenuItem
        '
        Me.ViewHistoryToolStripMenuItem.Name = "ViewHistoryToolStripMenuItem"
        Me.ViewHistoryToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ViewHistoryToolStripMenuItem.Text = "View History"
        '
        'ClearAllHistoryToolStripMenuItem
        '
        Me.ClearAllHistoryToolStripMenuItem.Name = "ClearAllHistoryToolStripMenuItem"
        Me.ClearAllHistoryToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.ClearAllHistoryToolStripMenuItem.Text = "Clear All History"
        '
        'BookmarksToolStripMenuItem
        '
        Me.BookmarksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddToBookmarksToolStripMenuItem, Me.AddToToolbarToolStripMenuItem, Me.EditBookmarksToolStripMenuItem, Me.ToolStripSeparator1, Me.GoToBookmarkedPageToolStripMenuItem})
        Me.BookmarksToolStripMenuItem.Name = "BookmarksToolStripMenuItem"
        Me.BookmarksToolStripMenuItem.Size = New System.Drawing.Size(70, 19)
        Me.BookmarksToolStripMenuItem.Text = "Bookmarks"
        '
        'AddToBookmarksToolStripMenuItem
        '
        Me.AddToBookmarksToolStripMenuItem.Name = "AddToBookmarksToolStripMenuItem"
        Me.AddToBookmarksToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AddToBookmarksToolStripMenuItem.Text = "Add to Bookmarks"
        '
        'AddToToolbarToolStripMenuItem
        '
        Me.AddToToolbarToolStripMenuItem.Name = "AddToToolbarToolStripMenuItem"
        Me.AddToToolbarToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.AddToToolbarToolStripMenuItem.Text = "Add to Toolbar"
        '
        'EditBookmarksToolStripMenuItem
        '
        Me.EditBookmarksToolStripMenuItem.Name = "EditBookmarksToolStripMenuItem"
        Me.EditBookmarksToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.EditBookmarksToolStripMenuItem.Text = "Edit Bookmarks"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(196, 6)
        '
        'GoToBookmarkedPageToolStripMenuItem
        '
        Me.GoToBookmarkedPageToolStripMenuItem.Name = "GoToBookmarkedPageToolStripMenuItem"
        Me.GoToBookmarkedPageToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.GoToBookmarkedPageToolStripMenuItem.Text = "Go to Bookmarked Page"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HideBrowserToolStripMenuItem, Me.ToolStripSeparator8, Me.DownloadsToolStripMenuItem, Me.DownloadYoutubeVideoToolStripMenuItem, Me.Savepasswordmenuitem, Me.ToolStripSeparator9, Me.StartPrivateBrowsingToolStripMenuItem, Me.ClearAllHistoryToolStripMenuItem1, Me.OptionsToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(44, 19)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'HideBrowserToolStripMenuItem
        '
        Me.HideBrowserToolStripMenuItem.Name = "HideBrowserToolStripMenuItem"
        Me.HideBrowserToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.HideBrowserToolStripMenuItem.Text = "Hide Browser"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(201, 6)
        '
        'DownloadsToolStripMenuItem
        '
        Me.DownloadsToolStripMenuItem.Name = "DownloadsToolStripMenuItem"
        Me.DownloadsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DownloadsToolStripMenuItem.Text = "Show Downloads"
        '
        'DownloadYoutubeVideoToolStripMenuItem
        '
        Me.DownloadYoutubeVideoToolStripMenuItem.Name = "DownloadYoutubeVideoToolStripMenuItem"
        Me.DownloadYoutubeVideoToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DownloadYoutubeVideoToolStripMenuItem.Text = "Download Youtube Video"
        '
        'Savepasswordmenuitem
        '
        Me.Savepasswordmenuitem.Name = "Savepasswordmenuitem"
        Me.Savepasswordmenuitem.Size = New System.Drawing.Size(204, 22)
        Me.Savepasswordmenuitem.Text = "Save Login Credentials"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(201, 6)
        '
        'StartPrivateBrowsingToolStripMenuItem
        '
        Me.StartPrivateBrowsingToolStripMenuItem.Name = "StartPrivateBrowsingToolStripMenuItem"
        Me.StartPrivateBrowsingToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.StartPrivateBrowsingToolStripMenuItem.Text = "Start Private Browsing"
        '
        'ClearAllHistoryToolStripMenuItem1
        '
        Me.ClearAllHistoryToolStripMenuItem1.Name = "ClearAllHistoryToolStripMenuItem1"
        Me.ClearAllHistoryToolStripMenuItem1.Size = New System.Drawing.Size(204, 22)
        Me.ClearAllHistoryToolStripMenuItem1.Text = "Clear All History"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpContentsToolStripMenuItem, Me.CheckForUpdatesToolStripMenuItem, Me.ToolStripSeparator10, Me.ReportABugToolStripMenuItem, Me.ToolStripSeparator11, Me.TermsAndConditionsToolStripMenuItem, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 19)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpContentsToolStripMenuItem
        '
        Me.HelpContentsToolStripMenuItem.Name = "HelpContentsToolStripMenuItem"
        Me.HelpContentsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.HelpContentsToolStripMenuItem.Text = "Help Contents"
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(185, 6)
        '
        'ReportABugToolStripMenuItem
        '
        Me.ReportABugToolStripMenuItem.Name = "ReportABugToolStripMenuItem"
        Me.ReportABugToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ReportABugToolStripMenuItem.Text = "Report a Bug"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(185, 6)
        '
        'TermsAndConditionsToolStripMenuItem
        '
        Me.TermsAndConditionsToolStripMenuItem.Name = "TermsAndConditionsToolStripMenuItem"
        Me.TermsAndConditionsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.TermsAndConditionsToolStripMenuItem.Text = "Terms and Conditions"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(944, 423)
        Me.Controls.Add(Me.progresslabel)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(583, 325)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cloud Voyager"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GoogleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YahooToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YouTubeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewTabToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseTab As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PagePropertiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSourceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CutCtrlXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyCtrlCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteCtrlVToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteDelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectCtrlAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearAllHistoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToBookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToToolbarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditBookmarksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HideBrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents updater As New System.Windows.Forms.WebBrowser
End Class
