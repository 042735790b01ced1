<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits MetroSuite.MetroForm

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim MetroTabControl_MainColorScheme1 As MetroSuite.MetroTabControl.MainColorScheme = New MetroSuite.MetroTabControl.MainColorScheme()
        Dim MetroButton_MainColorScheme1 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MetroTextBox_MainColorScheme1 As MetroSuite.MetroTextBox.MainColorScheme = New MetroSuite.MetroTextBox.MainColorScheme()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim MetroButton_MainColorScheme2 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MetroButton_MainColorScheme3 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MetroButton_MainColorScheme4 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MetroProgressbar_MainColorScheme1 As MetroSuite.MetroProgressbar.MainColorScheme = New MetroSuite.MetroProgressbar.MainColorScheme()
        Dim MetroProgressbar_MainColorScheme2 As MetroSuite.MetroProgressbar.MainColorScheme = New MetroSuite.MetroProgressbar.MainColorScheme()
        Dim MetroButton_MainColorScheme5 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MetroButton_MainColorScheme6 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MetroProgressbar_MainColorScheme3 As MetroSuite.MetroProgressbar.MainColorScheme = New MetroSuite.MetroProgressbar.MainColorScheme()
        Dim MetroButton_MainColorScheme7 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Dim MetroSwitch_MainColorScheme1 As MetroSuite.MetroSwitch.MainColorScheme = New MetroSuite.MetroSwitch.MainColorScheme()
        Dim MetroButton_MainColorScheme8 As MetroSuite.MetroButton.MainColorScheme = New MetroSuite.MetroButton.MainColorScheme()
        Me.MetroControlBox1 = New MetroSuite.MetroControlBox()
        Me.MetroTabControl1 = New MetroSuite.MetroTabControl()
        Me.tp_1 = New System.Windows.Forms.TabPage()
        Me.cmd_s1_folder = New MetroSuite.MetroButton()
        Me.txt_s1_omsipath = New MetroSuite.MetroTextBox()
        Me.lbl_s1_omsi = New MetroSuite.MetroLabel()
        Me.cmd_s1_weiter = New MetroSuite.MetroButton()
        Me.lbl_s1_caption = New MetroSuite.MetroLabel()
        Me.lbl_s1_header = New MetroSuite.MetroLabelHeader()
        Me.tp_2 = New System.Windows.Forms.TabPage()
        Me.cmd_s2_zurück = New MetroSuite.MetroButton()
        Me.cmd_s2_weiter = New MetroSuite.MetroButton()
        Me.rtb_license = New System.Windows.Forms.RichTextBox()
        Me.MetroLabelHeader2 = New MetroSuite.MetroLabelHeader()
        Me.tp_3 = New System.Windows.Forms.TabPage()
        Me.wb_s3_picture = New System.Windows.Forms.WebBrowser()
        Me.MetroLinkLabel3 = New MetroSuite.MetroLinkLabel()
        Me.MetroLabel1 = New MetroSuite.MetroLabel()
        Me.MetroLabelHeader1 = New MetroSuite.MetroLabelHeader()
        Me.lbl_s3_progress = New MetroSuite.MetroLabel()
        Me.pb_s3_progress = New MetroSuite.MetroProgressbar()
        Me.tp_4 = New System.Windows.Forms.TabPage()
        Me.wb_s4_picture = New System.Windows.Forms.WebBrowser()
        Me.MetroLinkLabel1 = New MetroSuite.MetroLinkLabel()
        Me.lbl_s3_caption = New MetroSuite.MetroLabel()
        Me.lbl_s3_header = New MetroSuite.MetroLabelHeader()
        Me.lbl_s4_progress = New MetroSuite.MetroLabel()
        Me.pb_s4_progress = New MetroSuite.MetroProgressbar()
        Me.tp_5 = New System.Windows.Forms.TabPage()
        Me.cmd_s5_refresh = New MetroSuite.MetroButton()
        Me.cmd_s5_weiter = New MetroSuite.MetroButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.lb_objects = New System.Windows.Forms.ListBox()
        Me.cmd_zwischenablage_object = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lb_splines = New System.Windows.Forms.ListBox()
        Me.cmd_internet_spline = New System.Windows.Forms.Button()
        Me.cmd_zwischenablage_spline = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cmd_zwischenablage_text = New System.Windows.Forms.Button()
        Me.lb_textures = New System.Windows.Forms.ListBox()
        Me.lbl_s5_caption = New MetroSuite.MetroLabel()
        Me.lbl_s5_header = New MetroSuite.MetroLabelHeader()
        Me.pb_s5_progress = New MetroSuite.MetroProgressbar()
        Me.tp_6 = New System.Windows.Forms.TabPage()
        Me.lv_ailist = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmb_s6_ailists = New System.Windows.Forms.ComboBox()
        Me.cmd_s6_weiter = New MetroSuite.MetroButton()
        Me.MetroLabel2 = New MetroSuite.MetroLabel()
        Me.lbl_s6_header = New MetroSuite.MetroLabelHeader()
        Me.tp_7 = New System.Windows.Forms.TabPage()
        Me.MetroLabel3 = New MetroSuite.MetroLabel()
        Me.sw_s7_start = New MetroSuite.MetroSwitch()
        Me.MetroLinkLabel2 = New MetroSuite.MetroLinkLabel()
        Me.cmd_s7_fin = New MetroSuite.MetroButton()
        Me.lbl_s7_caption = New MetroSuite.MetroLabel()
        Me.lbl_s7_header = New MetroSuite.MetroLabelHeader()
        Me.txt_title = New MetroSuite.MetroLabelHeader()
        Me.bgw_install = New System.ComponentModel.BackgroundWorker()
        Me.bgw_loadmap = New System.ComponentModel.BackgroundWorker()
        Me.MetroTabControl1.SuspendLayout()
        Me.tp_1.SuspendLayout()
        Me.tp_2.SuspendLayout()
        Me.tp_3.SuspendLayout()
        Me.tp_4.SuspendLayout()
        Me.tp_5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.tp_6.SuspendLayout()
        Me.tp_7.SuspendLayout()
        Me.SuspendLayout()
        '
        'MetroControlBox1
        '
        Me.MetroControlBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroControlBox1.BoxMaximize = False
        Me.MetroControlBox1.BoxMinimize = False
        Me.MetroControlBox1.FormHeight = 0
        Me.MetroControlBox1.FormWidth = 0
        Me.MetroControlBox1.Location = New System.Drawing.Point(478, 9)
        Me.MetroControlBox1.Name = "MetroControlBox1"
        Me.MetroControlBox1.Size = New System.Drawing.Size(110, 26)
        Me.MetroControlBox1.TabIndex = 1
        '
        'MetroTabControl1
        '
        Me.MetroTabControl1.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.MetroTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        MetroTabControl_MainColorScheme1.BackColorTabPage = System.Drawing.Color.White
        MetroTabControl_MainColorScheme1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroTabControl_MainColorScheme1.LineColor = System.Drawing.Color.White
        MetroTabControl_MainColorScheme1.NotSelectedTabColor1 = System.Drawing.Color.White
        MetroTabControl_MainColorScheme1.NotSelectedTabColor2 = System.Drawing.Color.White
        MetroTabControl_MainColorScheme1.NotSelectedTabColor3 = System.Drawing.Color.White
        MetroTabControl_MainColorScheme1.PolygonColor = System.Drawing.Color.White
        MetroTabControl_MainColorScheme1.SelectedTabColor1 = System.Drawing.Color.White
        MetroTabControl_MainColorScheme1.SelectedTabColor2 = System.Drawing.Color.White
        MetroTabControl_MainColorScheme1.SelectedTabColor3 = System.Drawing.Color.White
        Me.MetroTabControl1.ColorScheme = MetroTabControl_MainColorScheme1
        Me.MetroTabControl1.Controls.Add(Me.tp_1)
        Me.MetroTabControl1.Controls.Add(Me.tp_2)
        Me.MetroTabControl1.Controls.Add(Me.tp_3)
        Me.MetroTabControl1.Controls.Add(Me.tp_4)
        Me.MetroTabControl1.Controls.Add(Me.tp_5)
        Me.MetroTabControl1.Controls.Add(Me.tp_6)
        Me.MetroTabControl1.Controls.Add(Me.tp_7)
        Me.MetroTabControl1.DoAnimation = True
        Me.MetroTabControl1.DrawPolygon = True
        Me.MetroTabControl1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroTabControl1.FontNotSelectedTabs = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroTabControl1.FontSelectedTab = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroTabControl1.ItemSize = New System.Drawing.Size(44, 120)
        Me.MetroTabControl1.Location = New System.Drawing.Point(12, 42)
        Me.MetroTabControl1.Multiline = True
        Me.MetroTabControl1.Name = "MetroTabControl1"
        Me.MetroTabControl1.SelectedIndex = 0
        Me.MetroTabControl1.SelectedTabBold = False
        Me.MetroTabControl1.Size = New System.Drawing.Size(577, 351)
        Me.MetroTabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MetroTabControl1.Speed = 9
        Me.MetroTabControl1.TabIndex = 2
        '
        'tp_1
        '
        Me.tp_1.BackColor = System.Drawing.Color.White
        Me.tp_1.Controls.Add(Me.cmd_s1_folder)
        Me.tp_1.Controls.Add(Me.txt_s1_omsipath)
        Me.tp_1.Controls.Add(Me.lbl_s1_omsi)
        Me.tp_1.Controls.Add(Me.cmd_s1_weiter)
        Me.tp_1.Controls.Add(Me.lbl_s1_caption)
        Me.tp_1.Controls.Add(Me.lbl_s1_header)
        Me.tp_1.Location = New System.Drawing.Point(124, 4)
        Me.tp_1.Name = "tp_1"
        Me.tp_1.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_1.Size = New System.Drawing.Size(449, 343)
        Me.tp_1.TabIndex = 0
        Me.tp_1.Text = "Willkommen!"
        '
        'cmd_s1_folder
        '
        MetroButton_MainColorScheme1.BackgroundColorHover = System.Drawing.Color.White
        MetroButton_MainColorScheme1.BackgroundColorNormal = System.Drawing.Color.White
        MetroButton_MainColorScheme1.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MetroButton_MainColorScheme1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroButton_MainColorScheme1.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroButton_MainColorScheme1.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s1_folder.ColorScheme = MetroButton_MainColorScheme1
        Me.cmd_s1_folder.Font = New System.Drawing.Font("Segoe UI Symbol", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmd_s1_folder.ForeColor = System.Drawing.Color.Black
        Me.cmd_s1_folder.Location = New System.Drawing.Point(406, 122)
        Me.cmd_s1_folder.Name = "cmd_s1_folder"
        Me.cmd_s1_folder.Size = New System.Drawing.Size(37, 23)
        Me.cmd_s1_folder.Style = MetroSuite.Design.Style.Light
        Me.cmd_s1_folder.TabIndex = 12
        Me.cmd_s1_folder.Text = "📂"
        '
        'txt_s1_omsipath
        '
        Me.txt_s1_omsipath.BackColor = System.Drawing.Color.White
        Me.txt_s1_omsipath.BanChars = False
        MetroTextBox_MainColorScheme1.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroTextBox_MainColorScheme1.BorderColorNormal = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroTextBox_MainColorScheme1.MainColor = System.Drawing.Color.White
        Me.txt_s1_omsipath.ColorScheme = MetroTextBox_MainColorScheme1
        Me.txt_s1_omsipath.DefaultText = Nothing
        Me.txt_s1_omsipath.DefaultTextColor = System.Drawing.Color.LightGray
        Me.txt_s1_omsipath.DefaultTextNormalForeColor = System.Drawing.SystemColors.ControlText
        Me.txt_s1_omsipath.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txt_s1_omsipath.IllegalChars = CType(resources.GetObject("txt_s1_omsipath.IllegalChars"), System.Collections.Generic.List(Of Char))
        Me.txt_s1_omsipath.Location = New System.Drawing.Point(11, 122)
        Me.txt_s1_omsipath.Name = "txt_s1_omsipath"
        Me.txt_s1_omsipath.Size = New System.Drawing.Size(395, 23)
        Me.txt_s1_omsipath.Style = MetroSuite.Design.Style.Light
        Me.txt_s1_omsipath.TabIndex = 11
        Me.txt_s1_omsipath.Text = "C:\Program Files (x86)\Steam\steamapps\common\OMSI 2"
        Me.txt_s1_omsipath.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txt_s1_omsipath.UseDefaultText = False
        '
        'lbl_s1_omsi
        '
        Me.lbl_s1_omsi.AutoSize = True
        Me.lbl_s1_omsi.BackColor = System.Drawing.Color.White
        Me.lbl_s1_omsi.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s1_omsi.ForeColor = System.Drawing.Color.Black
        Me.lbl_s1_omsi.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s1_omsi.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s1_omsi.Location = New System.Drawing.Point(8, 104)
        Me.lbl_s1_omsi.Name = "lbl_s1_omsi"
        Me.lbl_s1_omsi.Size = New System.Drawing.Size(228, 15)
        Me.lbl_s1_omsi.TabIndex = 10
        Me.lbl_s1_omsi.Text = "Bitte wählen Sie hier Ihren OMSI-Pfad aus:"
        Me.lbl_s1_omsi.UseHoverMode = False
        '
        'cmd_s1_weiter
        '
        Me.cmd_s1_weiter.BackColor = System.Drawing.Color.White
        MetroButton_MainColorScheme2.BackgroundColorHover = System.Drawing.Color.White
        MetroButton_MainColorScheme2.BackgroundColorNormal = System.Drawing.Color.White
        MetroButton_MainColorScheme2.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MetroButton_MainColorScheme2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroButton_MainColorScheme2.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroButton_MainColorScheme2.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s1_weiter.ColorScheme = MetroButton_MainColorScheme2
        Me.cmd_s1_weiter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s1_weiter.ForeColor = System.Drawing.Color.Black
        Me.cmd_s1_weiter.Location = New System.Drawing.Point(338, 310)
        Me.cmd_s1_weiter.Name = "cmd_s1_weiter"
        Me.cmd_s1_weiter.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s1_weiter.Style = MetroSuite.Design.Style.Light
        Me.cmd_s1_weiter.TabIndex = 3
        Me.cmd_s1_weiter.Text = "Weiter"
        '
        'lbl_s1_caption
        '
        Me.lbl_s1_caption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s1_caption.ForeColor = System.Drawing.Color.Black
        Me.lbl_s1_caption.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s1_caption.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s1_caption.Location = New System.Drawing.Point(8, 51)
        Me.lbl_s1_caption.Name = "lbl_s1_caption"
        Me.lbl_s1_caption.Size = New System.Drawing.Size(422, 53)
        Me.lbl_s1_caption.TabIndex = 1
        Me.lbl_s1_caption.Text = "Dieser Assistent wird sie durch die Installation der OMSI-Karte ... führen."
        Me.lbl_s1_caption.UseHoverMode = False
        '
        'lbl_s1_header
        '
        Me.lbl_s1_header.AutoSize = True
        Me.lbl_s1_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s1_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s1_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s1_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s1_header.Location = New System.Drawing.Point(6, 3)
        Me.lbl_s1_header.Name = "lbl_s1_header"
        Me.lbl_s1_header.Size = New System.Drawing.Size(135, 30)
        Me.lbl_s1_header.TabIndex = 0
        Me.lbl_s1_header.Text = "Willkommen!"
        Me.lbl_s1_header.UseHoverMode = False
        '
        'tp_2
        '
        Me.tp_2.BackColor = System.Drawing.Color.White
        Me.tp_2.Controls.Add(Me.cmd_s2_zurück)
        Me.tp_2.Controls.Add(Me.cmd_s2_weiter)
        Me.tp_2.Controls.Add(Me.rtb_license)
        Me.tp_2.Controls.Add(Me.MetroLabelHeader2)
        Me.tp_2.Location = New System.Drawing.Point(124, 4)
        Me.tp_2.Name = "tp_2"
        Me.tp_2.Size = New System.Drawing.Size(449, 343)
        Me.tp_2.TabIndex = 6
        Me.tp_2.Text = "Lizenz"
        '
        'cmd_s2_zurück
        '
        MetroButton_MainColorScheme3.BackgroundColorHover = System.Drawing.Color.White
        MetroButton_MainColorScheme3.BackgroundColorNormal = System.Drawing.Color.White
        MetroButton_MainColorScheme3.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MetroButton_MainColorScheme3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroButton_MainColorScheme3.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroButton_MainColorScheme3.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s2_zurück.ColorScheme = MetroButton_MainColorScheme3
        Me.cmd_s2_zurück.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s2_zurück.ForeColor = System.Drawing.Color.Black
        Me.cmd_s2_zurück.Location = New System.Drawing.Point(6, 310)
        Me.cmd_s2_zurück.Name = "cmd_s2_zurück"
        Me.cmd_s2_zurück.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s2_zurück.Style = MetroSuite.Design.Style.Light
        Me.cmd_s2_zurück.TabIndex = 14
        Me.cmd_s2_zurück.Text = "Ablehnen"
        '
        'cmd_s2_weiter
        '
        MetroButton_MainColorScheme4.BackgroundColorHover = System.Drawing.Color.White
        MetroButton_MainColorScheme4.BackgroundColorNormal = System.Drawing.Color.White
        MetroButton_MainColorScheme4.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MetroButton_MainColorScheme4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroButton_MainColorScheme4.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroButton_MainColorScheme4.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s2_weiter.ColorScheme = MetroButton_MainColorScheme4
        Me.cmd_s2_weiter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s2_weiter.ForeColor = System.Drawing.Color.Black
        Me.cmd_s2_weiter.Location = New System.Drawing.Point(338, 310)
        Me.cmd_s2_weiter.Name = "cmd_s2_weiter"
        Me.cmd_s2_weiter.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s2_weiter.Style = MetroSuite.Design.Style.Light
        Me.cmd_s2_weiter.TabIndex = 13
        Me.cmd_s2_weiter.Text = "Zustimmen"
        '
        'rtb_license
        '
        Me.rtb_license.Location = New System.Drawing.Point(11, 36)
        Me.rtb_license.Name = "rtb_license"
        Me.rtb_license.ReadOnly = True
        Me.rtb_license.Size = New System.Drawing.Size(435, 263)
        Me.rtb_license.TabIndex = 12
        Me.rtb_license.Text = ""
        '
        'MetroLabelHeader2
        '
        Me.MetroLabelHeader2.AutoSize = True
        Me.MetroLabelHeader2.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.MetroLabelHeader2.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader2.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabelHeader2.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader2.Location = New System.Drawing.Point(6, 3)
        Me.MetroLabelHeader2.Name = "MetroLabelHeader2"
        Me.MetroLabelHeader2.Size = New System.Drawing.Size(182, 30)
        Me.MetroLabelHeader2.TabIndex = 11
        Me.MetroLabelHeader2.Text = "Lizenzbedinungen"
        Me.MetroLabelHeader2.UseHoverMode = False
        '
        'tp_3
        '
        Me.tp_3.BackColor = System.Drawing.Color.White
        Me.tp_3.Controls.Add(Me.wb_s3_picture)
        Me.tp_3.Controls.Add(Me.MetroLinkLabel3)
        Me.tp_3.Controls.Add(Me.MetroLabel1)
        Me.tp_3.Controls.Add(Me.MetroLabelHeader1)
        Me.tp_3.Controls.Add(Me.lbl_s3_progress)
        Me.tp_3.Controls.Add(Me.pb_s3_progress)
        Me.tp_3.Location = New System.Drawing.Point(124, 4)
        Me.tp_3.Name = "tp_3"
        Me.tp_3.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_3.Size = New System.Drawing.Size(449, 343)
        Me.tp_3.TabIndex = 1
        Me.tp_3.Text = "Download"
        '
        'wb_s3_picture
        '
        Me.wb_s3_picture.Location = New System.Drawing.Point(9, 97)
        Me.wb_s3_picture.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb_s3_picture.Name = "wb_s3_picture"
        Me.wb_s3_picture.ScrollBarsEnabled = False
        Me.wb_s3_picture.Size = New System.Drawing.Size(434, 225)
        Me.wb_s3_picture.TabIndex = 13
        '
        'MetroLinkLabel3
        '
        Me.MetroLinkLabel3.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel3.AutoSize = True
        Me.MetroLinkLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLinkLabel3.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel3.Location = New System.Drawing.Point(6, 325)
        Me.MetroLinkLabel3.Name = "MetroLinkLabel3"
        Me.MetroLinkLabel3.Size = New System.Drawing.Size(315, 15)
        Me.MetroLinkLabel3.TabIndex = 12
        Me.MetroLinkLabel3.TabStop = True
        Me.MetroLinkLabel3.Text = "Installer powered by Freie Programme Zenrevik (c) 2015"
        Me.MetroLinkLabel3.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoSize = True
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel1.Location = New System.Drawing.Point(8, 33)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(377, 15)
        Me.MetroLabel1.TabIndex = 11
        Me.MetroLabel1.Text = "Bitte warten sie, während der Download der Karte vorgenommen wird."
        Me.MetroLabel1.UseHoverMode = False
        '
        'MetroLabelHeader1
        '
        Me.MetroLabelHeader1.AutoSize = True
        Me.MetroLabelHeader1.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.MetroLabelHeader1.ForeColor = System.Drawing.Color.Black
        Me.MetroLabelHeader1.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabelHeader1.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabelHeader1.Location = New System.Drawing.Point(6, 3)
        Me.MetroLabelHeader1.Name = "MetroLabelHeader1"
        Me.MetroLabelHeader1.Size = New System.Drawing.Size(107, 30)
        Me.MetroLabelHeader1.TabIndex = 10
        Me.MetroLabelHeader1.Text = "Download"
        Me.MetroLabelHeader1.UseHoverMode = False
        '
        'lbl_s3_progress
        '
        Me.lbl_s3_progress.AutoSize = True
        Me.lbl_s3_progress.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s3_progress.ForeColor = System.Drawing.Color.Black
        Me.lbl_s3_progress.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s3_progress.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s3_progress.Location = New System.Drawing.Point(8, 79)
        Me.lbl_s3_progress.Name = "lbl_s3_progress"
        Me.lbl_s3_progress.Size = New System.Drawing.Size(95, 15)
        Me.lbl_s3_progress.TabIndex = 9
        Me.lbl_s3_progress.Text = "Lade Dateiliste ..."
        Me.lbl_s3_progress.UseHoverMode = False
        '
        'pb_s3_progress
        '
        MetroProgressbar_MainColorScheme1.BackColorHover = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme1.BackColorNormal = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme1.ValueColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.pb_s3_progress.ColorScheme = MetroProgressbar_MainColorScheme1
        Me.pb_s3_progress.DrawBorders = False
        Me.pb_s3_progress.Location = New System.Drawing.Point(9, 51)
        Me.pb_s3_progress.Name = "pb_s3_progress"
        Me.pb_s3_progress.Size = New System.Drawing.Size(434, 25)
        Me.pb_s3_progress.TabIndex = 8
        '
        'tp_4
        '
        Me.tp_4.BackColor = System.Drawing.Color.White
        Me.tp_4.Controls.Add(Me.wb_s4_picture)
        Me.tp_4.Controls.Add(Me.MetroLinkLabel1)
        Me.tp_4.Controls.Add(Me.lbl_s3_caption)
        Me.tp_4.Controls.Add(Me.lbl_s3_header)
        Me.tp_4.Controls.Add(Me.lbl_s4_progress)
        Me.tp_4.Controls.Add(Me.pb_s4_progress)
        Me.tp_4.Location = New System.Drawing.Point(124, 4)
        Me.tp_4.Name = "tp_4"
        Me.tp_4.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_4.Size = New System.Drawing.Size(449, 343)
        Me.tp_4.TabIndex = 2
        Me.tp_4.Text = "Installation"
        '
        'wb_s4_picture
        '
        Me.wb_s4_picture.Location = New System.Drawing.Point(9, 97)
        Me.wb_s4_picture.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wb_s4_picture.Name = "wb_s4_picture"
        Me.wb_s4_picture.ScrollBarsEnabled = False
        Me.wb_s4_picture.Size = New System.Drawing.Size(434, 225)
        Me.wb_s4_picture.TabIndex = 14
        '
        'MetroLinkLabel1
        '
        Me.MetroLinkLabel1.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel1.AutoSize = True
        Me.MetroLinkLabel1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLinkLabel1.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel1.Location = New System.Drawing.Point(6, 325)
        Me.MetroLinkLabel1.Name = "MetroLinkLabel1"
        Me.MetroLinkLabel1.Size = New System.Drawing.Size(315, 15)
        Me.MetroLinkLabel1.TabIndex = 7
        Me.MetroLinkLabel1.TabStop = True
        Me.MetroLinkLabel1.Text = "Installer powered by Freie Programme Zenrevik (c) 2015"
        Me.MetroLinkLabel1.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'lbl_s3_caption
        '
        Me.lbl_s3_caption.AutoSize = True
        Me.lbl_s3_caption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s3_caption.ForeColor = System.Drawing.Color.Black
        Me.lbl_s3_caption.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s3_caption.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s3_caption.Location = New System.Drawing.Point(8, 34)
        Me.lbl_s3_caption.Name = "lbl_s3_caption"
        Me.lbl_s3_caption.Size = New System.Drawing.Size(268, 15)
        Me.lbl_s3_caption.TabIndex = 6
        Me.lbl_s3_caption.Text = "Bitte warten sie, während die Karte installiert wird."
        Me.lbl_s3_caption.UseHoverMode = False
        '
        'lbl_s3_header
        '
        Me.lbl_s3_header.AutoSize = True
        Me.lbl_s3_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s3_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s3_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s3_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s3_header.Location = New System.Drawing.Point(6, 4)
        Me.lbl_s3_header.Name = "lbl_s3_header"
        Me.lbl_s3_header.Size = New System.Drawing.Size(114, 30)
        Me.lbl_s3_header.TabIndex = 5
        Me.lbl_s3_header.Text = "Installation"
        Me.lbl_s3_header.UseHoverMode = False
        '
        'lbl_s4_progress
        '
        Me.lbl_s4_progress.AutoSize = True
        Me.lbl_s4_progress.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s4_progress.ForeColor = System.Drawing.Color.Black
        Me.lbl_s4_progress.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s4_progress.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s4_progress.Location = New System.Drawing.Point(8, 80)
        Me.lbl_s4_progress.Name = "lbl_s4_progress"
        Me.lbl_s4_progress.Size = New System.Drawing.Size(95, 15)
        Me.lbl_s4_progress.TabIndex = 1
        Me.lbl_s4_progress.Text = "Lade Dateiliste ..."
        Me.lbl_s4_progress.UseHoverMode = False
        '
        'pb_s4_progress
        '
        MetroProgressbar_MainColorScheme2.BackColorHover = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme2.BackColorNormal = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme2.ValueColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.pb_s4_progress.ColorScheme = MetroProgressbar_MainColorScheme2
        Me.pb_s4_progress.DrawBorders = False
        Me.pb_s4_progress.Location = New System.Drawing.Point(9, 52)
        Me.pb_s4_progress.Name = "pb_s4_progress"
        Me.pb_s4_progress.Size = New System.Drawing.Size(434, 25)
        Me.pb_s4_progress.TabIndex = 0
        '
        'tp_5
        '
        Me.tp_5.BackColor = System.Drawing.Color.White
        Me.tp_5.Controls.Add(Me.cmd_s5_refresh)
        Me.tp_5.Controls.Add(Me.cmd_s5_weiter)
        Me.tp_5.Controls.Add(Me.TabControl1)
        Me.tp_5.Controls.Add(Me.lbl_s5_caption)
        Me.tp_5.Controls.Add(Me.lbl_s5_header)
        Me.tp_5.Controls.Add(Me.pb_s5_progress)
        Me.tp_5.Location = New System.Drawing.Point(124, 4)
        Me.tp_5.Name = "tp_5"
        Me.tp_5.Size = New System.Drawing.Size(449, 343)
        Me.tp_5.TabIndex = 5
        Me.tp_5.Text = "Überprüfung"
        '
        'cmd_s5_refresh
        '
        MetroButton_MainColorScheme5.BackgroundColorHover = System.Drawing.Color.White
        MetroButton_MainColorScheme5.BackgroundColorNormal = System.Drawing.Color.White
        MetroButton_MainColorScheme5.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MetroButton_MainColorScheme5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroButton_MainColorScheme5.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroButton_MainColorScheme5.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s5_refresh.ColorScheme = MetroButton_MainColorScheme5
        Me.cmd_s5_refresh.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s5_refresh.ForeColor = System.Drawing.Color.Black
        Me.cmd_s5_refresh.Location = New System.Drawing.Point(333, 3)
        Me.cmd_s5_refresh.Name = "cmd_s5_refresh"
        Me.cmd_s5_refresh.Size = New System.Drawing.Size(113, 27)
        Me.cmd_s5_refresh.Style = MetroSuite.Design.Style.Light
        Me.cmd_s5_refresh.TabIndex = 16
        Me.cmd_s5_refresh.Text = "Erneut überprüfen"
        Me.cmd_s5_refresh.Visible = False
        '
        'cmd_s5_weiter
        '
        MetroButton_MainColorScheme6.BackgroundColorHover = System.Drawing.Color.White
        MetroButton_MainColorScheme6.BackgroundColorNormal = System.Drawing.Color.White
        MetroButton_MainColorScheme6.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MetroButton_MainColorScheme6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroButton_MainColorScheme6.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroButton_MainColorScheme6.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s5_weiter.ColorScheme = MetroButton_MainColorScheme6
        Me.cmd_s5_weiter.Enabled = False
        Me.cmd_s5_weiter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s5_weiter.ForeColor = System.Drawing.Color.Black
        Me.cmd_s5_weiter.Location = New System.Drawing.Point(338, 310)
        Me.cmd_s5_weiter.Name = "cmd_s5_weiter"
        Me.cmd_s5_weiter.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s5_weiter.Style = MetroSuite.Design.Style.Light
        Me.cmd_s5_weiter.TabIndex = 15
        Me.cmd_s5_weiter.Text = "Weiter"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(9, 83)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(434, 254)
        Me.TabControl1.TabIndex = 11
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lb_objects)
        Me.TabPage1.Controls.Add(Me.cmd_zwischenablage_object)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(426, 226)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Objekte"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lb_objects
        '
        Me.lb_objects.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_objects.FormattingEnabled = True
        Me.lb_objects.ItemHeight = 15
        Me.lb_objects.Location = New System.Drawing.Point(6, 6)
        Me.lb_objects.Name = "lb_objects"
        Me.lb_objects.Size = New System.Drawing.Size(414, 184)
        Me.lb_objects.Sorted = True
        Me.lb_objects.TabIndex = 2
        '
        'cmd_zwischenablage_object
        '
        Me.cmd_zwischenablage_object.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_zwischenablage_object.BackColor = System.Drawing.Color.White
        Me.cmd_zwischenablage_object.ForeColor = System.Drawing.Color.Black
        Me.cmd_zwischenablage_object.Location = New System.Drawing.Point(6, 197)
        Me.cmd_zwischenablage_object.Name = "cmd_zwischenablage_object"
        Me.cmd_zwischenablage_object.Size = New System.Drawing.Size(172, 23)
        Me.cmd_zwischenablage_object.TabIndex = 0
        Me.cmd_zwischenablage_object.Text = "in Zwischenablage kopieren"
        Me.cmd_zwischenablage_object.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lb_splines)
        Me.TabPage2.Controls.Add(Me.cmd_internet_spline)
        Me.TabPage2.Controls.Add(Me.cmd_zwischenablage_spline)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(426, 226)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Splines"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lb_splines
        '
        Me.lb_splines.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_splines.FormattingEnabled = True
        Me.lb_splines.ItemHeight = 15
        Me.lb_splines.Location = New System.Drawing.Point(6, 6)
        Me.lb_splines.Name = "lb_splines"
        Me.lb_splines.Size = New System.Drawing.Size(414, 184)
        Me.lb_splines.Sorted = True
        Me.lb_splines.TabIndex = 5
        '
        'cmd_internet_spline
        '
        Me.cmd_internet_spline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_internet_spline.Enabled = False
        Me.cmd_internet_spline.Location = New System.Drawing.Point(531, 368)
        Me.cmd_internet_spline.Name = "cmd_internet_spline"
        Me.cmd_internet_spline.Size = New System.Drawing.Size(111, 23)
        Me.cmd_internet_spline.TabIndex = 4
        Me.cmd_internet_spline.Text = "Internetrecherche"
        Me.cmd_internet_spline.UseVisualStyleBackColor = True
        '
        'cmd_zwischenablage_spline
        '
        Me.cmd_zwischenablage_spline.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_zwischenablage_spline.ForeColor = System.Drawing.Color.Black
        Me.cmd_zwischenablage_spline.Location = New System.Drawing.Point(6, 197)
        Me.cmd_zwischenablage_spline.Name = "cmd_zwischenablage_spline"
        Me.cmd_zwischenablage_spline.Size = New System.Drawing.Size(172, 23)
        Me.cmd_zwischenablage_spline.TabIndex = 3
        Me.cmd_zwischenablage_spline.Text = "in Zwischenablage kopieren"
        Me.cmd_zwischenablage_spline.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button3)
        Me.TabPage4.Controls.Add(Me.cmd_zwischenablage_text)
        Me.TabPage4.Controls.Add(Me.lb_textures)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(426, 226)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Texturen"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.Enabled = False
        Me.Button3.Location = New System.Drawing.Point(531, 367)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 23)
        Me.Button3.TabIndex = 8
        Me.Button3.Text = "Internetrecherche"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmd_zwischenablage_text
        '
        Me.cmd_zwischenablage_text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmd_zwischenablage_text.ForeColor = System.Drawing.Color.Black
        Me.cmd_zwischenablage_text.Location = New System.Drawing.Point(6, 197)
        Me.cmd_zwischenablage_text.Name = "cmd_zwischenablage_text"
        Me.cmd_zwischenablage_text.Size = New System.Drawing.Size(172, 23)
        Me.cmd_zwischenablage_text.TabIndex = 7
        Me.cmd_zwischenablage_text.Text = "in Zwischenablage kopieren"
        Me.cmd_zwischenablage_text.UseVisualStyleBackColor = True
        '
        'lb_textures
        '
        Me.lb_textures.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lb_textures.FormattingEnabled = True
        Me.lb_textures.ItemHeight = 15
        Me.lb_textures.Location = New System.Drawing.Point(6, 6)
        Me.lb_textures.Name = "lb_textures"
        Me.lb_textures.Size = New System.Drawing.Size(414, 184)
        Me.lb_textures.Sorted = True
        Me.lb_textures.TabIndex = 4
        '
        'lbl_s5_caption
        '
        Me.lbl_s5_caption.AutoSize = True
        Me.lbl_s5_caption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s5_caption.ForeColor = System.Drawing.Color.Black
        Me.lbl_s5_caption.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s5_caption.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s5_caption.Location = New System.Drawing.Point(8, 33)
        Me.lbl_s5_caption.Name = "lbl_s5_caption"
        Me.lbl_s5_caption.Size = New System.Drawing.Size(400, 15)
        Me.lbl_s5_caption.TabIndex = 10
        Me.lbl_s5_caption.Text = "Bitte warten sie, während überprüft wird, ob alle Addons vorhanden sind ..."
        Me.lbl_s5_caption.UseHoverMode = False
        '
        'lbl_s5_header
        '
        Me.lbl_s5_header.AutoSize = True
        Me.lbl_s5_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s5_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s5_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s5_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s5_header.Location = New System.Drawing.Point(6, 3)
        Me.lbl_s5_header.Name = "lbl_s5_header"
        Me.lbl_s5_header.Size = New System.Drawing.Size(130, 30)
        Me.lbl_s5_header.TabIndex = 9
        Me.lbl_s5_header.Text = "Überprüfung"
        Me.lbl_s5_header.UseHoverMode = False
        '
        'pb_s5_progress
        '
        MetroProgressbar_MainColorScheme3.BackColorHover = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme3.BackColorNormal = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        MetroProgressbar_MainColorScheme3.ValueColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.pb_s5_progress.ColorScheme = MetroProgressbar_MainColorScheme3
        Me.pb_s5_progress.DrawBorders = False
        Me.pb_s5_progress.Location = New System.Drawing.Point(9, 52)
        Me.pb_s5_progress.Name = "pb_s5_progress"
        Me.pb_s5_progress.Size = New System.Drawing.Size(434, 25)
        Me.pb_s5_progress.TabIndex = 7
        '
        'tp_6
        '
        Me.tp_6.BackColor = System.Drawing.Color.White
        Me.tp_6.Controls.Add(Me.lv_ailist)
        Me.tp_6.Controls.Add(Me.cmb_s6_ailists)
        Me.tp_6.Controls.Add(Me.cmd_s6_weiter)
        Me.tp_6.Controls.Add(Me.MetroLabel2)
        Me.tp_6.Controls.Add(Me.lbl_s6_header)
        Me.tp_6.Location = New System.Drawing.Point(124, 4)
        Me.tp_6.Name = "tp_6"
        Me.tp_6.Size = New System.Drawing.Size(449, 343)
        Me.tp_6.TabIndex = 4
        Me.tp_6.Text = "AI-Listen"
        '
        'lv_ailist
        '
        Me.lv_ailist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lv_ailist.Location = New System.Drawing.Point(11, 101)
        Me.lv_ailist.Name = "lv_ailist"
        Me.lv_ailist.Size = New System.Drawing.Size(432, 203)
        Me.lv_ailist.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lv_ailist.TabIndex = 8
        Me.lv_ailist.UseCompatibleStateImageBehavior = False
        Me.lv_ailist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Modell"
        Me.ColumnHeader1.Width = 400
        '
        'cmb_s6_ailists
        '
        Me.cmb_s6_ailists.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_s6_ailists.FormattingEnabled = True
        Me.cmb_s6_ailists.Location = New System.Drawing.Point(11, 72)
        Me.cmb_s6_ailists.Name = "cmb_s6_ailists"
        Me.cmb_s6_ailists.Size = New System.Drawing.Size(432, 23)
        Me.cmb_s6_ailists.TabIndex = 7
        '
        'cmd_s6_weiter
        '
        Me.cmd_s6_weiter.BackColor = System.Drawing.Color.White
        MetroButton_MainColorScheme7.BackgroundColorHover = System.Drawing.Color.White
        MetroButton_MainColorScheme7.BackgroundColorNormal = System.Drawing.Color.White
        MetroButton_MainColorScheme7.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MetroButton_MainColorScheme7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroButton_MainColorScheme7.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroButton_MainColorScheme7.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s6_weiter.ColorScheme = MetroButton_MainColorScheme7
        Me.cmd_s6_weiter.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s6_weiter.ForeColor = System.Drawing.Color.Black
        Me.cmd_s6_weiter.Location = New System.Drawing.Point(338, 310)
        Me.cmd_s6_weiter.Name = "cmd_s6_weiter"
        Me.cmd_s6_weiter.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s6_weiter.Style = MetroSuite.Design.Style.Light
        Me.cmd_s6_weiter.TabIndex = 6
        Me.cmd_s6_weiter.Text = "Weiter"
        '
        'MetroLabel2
        '
        Me.MetroLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel2.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel2.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel2.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel2.Location = New System.Drawing.Point(8, 33)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(422, 36)
        Me.MetroLabel2.TabIndex = 5
        Me.MetroLabel2.Text = "Bitte wählen sie eine AI-Liste aus, die installiert werden soll. Die anderen AI-L" & _
            "isten finden sie nach der Installation im Map-Ordner unter ""AI-Listen""."
        Me.MetroLabel2.UseHoverMode = False
        '
        'lbl_s6_header
        '
        Me.lbl_s6_header.AutoSize = True
        Me.lbl_s6_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s6_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s6_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s6_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s6_header.Location = New System.Drawing.Point(6, 3)
        Me.lbl_s6_header.Name = "lbl_s6_header"
        Me.lbl_s6_header.Size = New System.Drawing.Size(95, 30)
        Me.lbl_s6_header.TabIndex = 4
        Me.lbl_s6_header.Text = "AI-Listen"
        Me.lbl_s6_header.UseHoverMode = False
        '
        'tp_7
        '
        Me.tp_7.BackColor = System.Drawing.Color.White
        Me.tp_7.Controls.Add(Me.MetroLabel3)
        Me.tp_7.Controls.Add(Me.sw_s7_start)
        Me.tp_7.Controls.Add(Me.MetroLinkLabel2)
        Me.tp_7.Controls.Add(Me.cmd_s7_fin)
        Me.tp_7.Controls.Add(Me.lbl_s7_caption)
        Me.tp_7.Controls.Add(Me.lbl_s7_header)
        Me.tp_7.Location = New System.Drawing.Point(124, 4)
        Me.tp_7.Name = "tp_7"
        Me.tp_7.Padding = New System.Windows.Forms.Padding(3)
        Me.tp_7.Size = New System.Drawing.Size(449, 343)
        Me.tp_7.TabIndex = 3
        Me.tp_7.Text = "Ende"
        '
        'MetroLabel3
        '
        Me.MetroLabel3.AutoSize = True
        Me.MetroLabel3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLabel3.ForeColor = System.Drawing.Color.Black
        Me.MetroLabel3.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLabel3.ForeColorNormal = System.Drawing.Color.Black
        Me.MetroLabel3.Location = New System.Drawing.Point(60, 130)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Size = New System.Drawing.Size(157, 15)
        Me.MetroLabel3.TabIndex = 13
        Me.MetroLabel3.Text = "OMSI beim Beenden starten."
        Me.MetroLabel3.UseHoverMode = False
        '
        'sw_s7_start
        '
        MetroSwitch_MainColorScheme1.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(189, Byte), Integer), CType(CType(194, Byte), Integer))
        MetroSwitch_MainColorScheme1.BorderColor = System.Drawing.Color.White
        MetroSwitch_MainColorScheme1.BorderColorSwitch = System.Drawing.Color.Black
        MetroSwitch_MainColorScheme1.ColorLeft = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        MetroSwitch_MainColorScheme1.ColorRight = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(53, Byte), Integer))
        MetroSwitch_MainColorScheme1.ColorSwitch = System.Drawing.Color.Black
        MetroSwitch_MainColorScheme1.FillColor = System.Drawing.Color.FromArgb(CType(CType(21, Byte), Integer), CType(CType(159, Byte), Integer), CType(CType(79, Byte), Integer))
        Me.sw_s7_start.ColorScheme = MetroSwitch_MainColorScheme1
        Me.sw_s7_start.Location = New System.Drawing.Point(9, 128)
        Me.sw_s7_start.Name = "sw_s7_start"
        Me.sw_s7_start.Size = New System.Drawing.Size(45, 19)
        Me.sw_s7_start.TabIndex = 12
        Me.sw_s7_start.UseFixedSwitchSize = False
        Me.sw_s7_start.UseMiddleStatus = False
        '
        'MetroLinkLabel2
        '
        Me.MetroLinkLabel2.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel2.AutoSize = True
        Me.MetroLinkLabel2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.MetroLinkLabel2.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.MetroLinkLabel2.Location = New System.Drawing.Point(6, 323)
        Me.MetroLinkLabel2.Name = "MetroLinkLabel2"
        Me.MetroLinkLabel2.Size = New System.Drawing.Size(315, 15)
        Me.MetroLinkLabel2.TabIndex = 8
        Me.MetroLinkLabel2.TabStop = True
        Me.MetroLinkLabel2.Text = "Installer powered by Freie Programme Zenrevik (c) 2015"
        Me.MetroLinkLabel2.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        '
        'cmd_s7_fin
        '
        MetroButton_MainColorScheme8.BackgroundColorHover = System.Drawing.Color.White
        MetroButton_MainColorScheme8.BackgroundColorNormal = System.Drawing.Color.White
        MetroButton_MainColorScheme8.BackgroundColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        MetroButton_MainColorScheme8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        MetroButton_MainColorScheme8.BorderColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        MetroButton_MainColorScheme8.BorderColorPressed = System.Drawing.Color.FromArgb(CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer), CType(CType(101, Byte), Integer))
        Me.cmd_s7_fin.ColorScheme = MetroButton_MainColorScheme8
        Me.cmd_s7_fin.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.cmd_s7_fin.ForeColor = System.Drawing.Color.Black
        Me.cmd_s7_fin.Location = New System.Drawing.Point(338, 311)
        Me.cmd_s7_fin.Name = "cmd_s7_fin"
        Me.cmd_s7_fin.Size = New System.Drawing.Size(105, 27)
        Me.cmd_s7_fin.Style = MetroSuite.Design.Style.Light
        Me.cmd_s7_fin.TabIndex = 6
        Me.cmd_s7_fin.Text = "Beenden"
        '
        'lbl_s7_caption
        '
        Me.lbl_s7_caption.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lbl_s7_caption.ForeColor = System.Drawing.Color.Black
        Me.lbl_s7_caption.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s7_caption.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s7_caption.Location = New System.Drawing.Point(8, 52)
        Me.lbl_s7_caption.Name = "lbl_s7_caption"
        Me.lbl_s7_caption.Size = New System.Drawing.Size(422, 73)
        Me.lbl_s7_caption.TabIndex = 5
        Me.lbl_s7_caption.Text = "... wurde erfolgreich installiert." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wir wünschen Ihnen viel Spaß mit de" & _
            "r Karte!"
        Me.lbl_s7_caption.UseHoverMode = False
        '
        'lbl_s7_header
        '
        Me.lbl_s7_header.AutoSize = True
        Me.lbl_s7_header.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.lbl_s7_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_s7_header.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.lbl_s7_header.ForeColorNormal = System.Drawing.Color.Black
        Me.lbl_s7_header.Location = New System.Drawing.Point(6, 4)
        Me.lbl_s7_header.Name = "lbl_s7_header"
        Me.lbl_s7_header.Size = New System.Drawing.Size(118, 30)
        Me.lbl_s7_header.TabIndex = 4
        Me.lbl_s7_header.Text = "Erfolgreich!"
        Me.lbl_s7_header.UseHoverMode = False
        '
        'txt_title
        '
        Me.txt_title.AutoSize = True
        Me.txt_title.Font = New System.Drawing.Font("Segoe UI Light", 16.0!)
        Me.txt_title.ForeColor = System.Drawing.Color.Black
        Me.txt_title.ForeColorHover = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(164, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txt_title.ForeColorNormal = System.Drawing.Color.Black
        Me.txt_title.Location = New System.Drawing.Point(12, 5)
        Me.txt_title.Name = "txt_title"
        Me.txt_title.Size = New System.Drawing.Size(235, 30)
        Me.txt_title.TabIndex = 0
        Me.txt_title.Text = "ELROREX OMSI-Map Installer"
        Me.txt_title.UseHoverMode = False
        '
        'bgw_install
        '
        Me.bgw_install.WorkerReportsProgress = True
        '
        'bgw_loadmap
        '
        Me.bgw_loadmap.WorkerReportsProgress = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.txt_title)
        Me.Controls.Add(Me.MetroTabControl1)
        Me.Controls.Add(Me.MetroControlBox1)
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(116, Byte), Integer), CType(CType(151, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximumSize = New System.Drawing.Size(600, 400)
        Me.MinimumSize = New System.Drawing.Size(600, 400)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form1"
        Me.MetroTabControl1.ResumeLayout(False)
        Me.tp_1.ResumeLayout(False)
        Me.tp_1.PerformLayout()
        Me.tp_2.ResumeLayout(False)
        Me.tp_2.PerformLayout()
        Me.tp_3.ResumeLayout(False)
        Me.tp_3.PerformLayout()
        Me.tp_4.ResumeLayout(False)
        Me.tp_4.PerformLayout()
        Me.tp_5.ResumeLayout(False)
        Me.tp_5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.tp_6.ResumeLayout(False)
        Me.tp_6.PerformLayout()
        Me.tp_7.ResumeLayout(False)
        Me.tp_7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MetroControlBox1 As MetroSuite.MetroControlBox
    Friend WithEvents MetroTabControl1 As MetroSuite.MetroTabControl
    Friend WithEvents tp_1 As System.Windows.Forms.TabPage
    Friend WithEvents tp_3 As System.Windows.Forms.TabPage
    Friend WithEvents txt_title As MetroSuite.MetroLabelHeader
    Friend WithEvents tp_4 As System.Windows.Forms.TabPage
    Friend WithEvents cmd_s1_weiter As MetroSuite.MetroButton
    Friend WithEvents lbl_s1_caption As MetroSuite.MetroLabel
    Friend WithEvents lbl_s1_header As MetroSuite.MetroLabelHeader
    Friend WithEvents tp_7 As System.Windows.Forms.TabPage
    Friend WithEvents lbl_s3_caption As MetroSuite.MetroLabel
    Friend WithEvents lbl_s3_header As MetroSuite.MetroLabelHeader
    Friend WithEvents lbl_s4_progress As MetroSuite.MetroLabel
    Friend WithEvents pb_s4_progress As MetroSuite.MetroProgressbar
    Friend WithEvents MetroLinkLabel1 As MetroSuite.MetroLinkLabel
    Friend WithEvents MetroLinkLabel2 As MetroSuite.MetroLinkLabel
    Friend WithEvents cmd_s7_fin As MetroSuite.MetroButton
    Friend WithEvents lbl_s7_caption As MetroSuite.MetroLabel
    Friend WithEvents lbl_s7_header As MetroSuite.MetroLabelHeader
    Friend WithEvents bgw_install As System.ComponentModel.BackgroundWorker
    Friend WithEvents MetroLabel3 As MetroSuite.MetroLabel
    Friend WithEvents sw_s7_start As MetroSuite.MetroSwitch
    Friend WithEvents cmd_s1_folder As MetroSuite.MetroButton
    Friend WithEvents txt_s1_omsipath As MetroSuite.MetroTextBox
    Friend WithEvents lbl_s1_omsi As MetroSuite.MetroLabel
    Friend WithEvents tp_2 As System.Windows.Forms.TabPage
    Friend WithEvents rtb_license As System.Windows.Forms.RichTextBox
    Friend WithEvents MetroLabelHeader2 As MetroSuite.MetroLabelHeader
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents MetroLabelHeader1 As MetroSuite.MetroLabelHeader
    Friend WithEvents lbl_s3_progress As MetroSuite.MetroLabel
    Friend WithEvents pb_s3_progress As MetroSuite.MetroProgressbar
    Friend WithEvents tp_6 As System.Windows.Forms.TabPage
    Friend WithEvents tp_5 As System.Windows.Forms.TabPage
    Friend WithEvents cmd_s2_zurück As MetroSuite.MetroButton
    Friend WithEvents cmd_s2_weiter As MetroSuite.MetroButton
    Friend WithEvents wb_s3_picture As System.Windows.Forms.WebBrowser
    Friend WithEvents MetroLinkLabel3 As MetroSuite.MetroLinkLabel
    Friend WithEvents wb_s4_picture As System.Windows.Forms.WebBrowser
    Friend WithEvents cmd_s5_weiter As MetroSuite.MetroButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lb_objects As System.Windows.Forms.ListBox
    Friend WithEvents cmd_zwischenablage_object As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lb_splines As System.Windows.Forms.ListBox
    Friend WithEvents cmd_internet_spline As System.Windows.Forms.Button
    Friend WithEvents cmd_zwischenablage_spline As System.Windows.Forms.Button
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents cmd_zwischenablage_text As System.Windows.Forms.Button
    Friend WithEvents lb_textures As System.Windows.Forms.ListBox
    Friend WithEvents lbl_s5_caption As MetroSuite.MetroLabel
    Friend WithEvents lbl_s5_header As MetroSuite.MetroLabelHeader
    Friend WithEvents pb_s5_progress As MetroSuite.MetroProgressbar
    Friend WithEvents bgw_loadmap As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmd_s5_refresh As MetroSuite.MetroButton
    Friend WithEvents lv_ailist As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmb_s6_ailists As System.Windows.Forms.ComboBox
    Friend WithEvents cmd_s6_weiter As MetroSuite.MetroButton
    Private WithEvents MetroLabel2 As MetroSuite.MetroLabel
    Friend WithEvents lbl_s6_header As MetroSuite.MetroLabelHeader

End Class
