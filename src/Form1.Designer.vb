<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MetroAnimator1 = New MetroSuite.Components.MetroAnimator()
        Me.MTC1 = New MetroSuite.MetroTabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.MB3 = New MetroSuite.MetroButton()
        Me.MB1 = New MetroSuite.MetroButton()
        Me.Fritz_Version = New MetroSuite.MetroLabel()
        Me.DSL_Version = New MetroSuite.MetroLabel()
        Me.DSL_Status = New MetroSuite.MetroLabel()
        Me.DSL_Modem = New MetroSuite.MetroLabel()
        Me.Fritz_Device = New MetroSuite.MetroLabel()
        Me.P2 = New System.Windows.Forms.Panel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.MB2 = New MetroSuite.MetroButton()
        Me.P4 = New System.Windows.Forms.Panel()
        Me.ML2 = New MetroSuite.MetroLabel()
        Me.P3 = New System.Windows.Forms.Panel()
        Me.DSL_3 = New MetroSuite.MetroLabel()
        Me.DSL_2 = New MetroSuite.MetroLabel()
        Me.DSL_1 = New MetroSuite.MetroLabel()
        Me.DSL_Management = New MetroSuite.MetroLabel()
        Me.DSL_Min = New MetroSuite.MetroLabel()
        Me.DSL_Max = New MetroSuite.MetroLabel()
        Me.ML1 = New MetroSuite.MetroLabel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.db1 = New MetroSuite.MetroLabel()
        Me.MTP1 = New MetroSuite.Extension.Controls.MetroTriangularProgress()
        Me.MetroLabel4 = New MetroSuite.MetroLabel()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.MCB3 = New MetroSuite.MetroComboBox()
        Me.MetroLabel3 = New MetroSuite.MetroLabel()
        Me.MCB2 = New MetroSuite.MetroComboBox()
        Me.MetroLabel2 = New MetroSuite.MetroLabel()
        Me.MCB1 = New MetroSuite.MetroComboBox()
        Me.MetroLabel1 = New MetroSuite.MetroLabel()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.App_OEM = New MetroSuite.MetroLabel()
        Me.App_Version = New MetroSuite.MetroLabel()
        Me.App_Name = New MetroSuite.MetroLabel()
        Me.TR64 = New System.Windows.Forms.Timer(Me.components)
        Me.TR32 = New System.Windows.Forms.Timer(Me.components)
        Me.TR48 = New System.Windows.Forms.Timer(Me.components)
        Me.App_Branding = New MetroSuite.MetroButton()
        Me.db_sc1 = New System.Windows.Forms.Timer(Me.components)
        Me.db_sc2 = New System.Windows.Forms.Timer(Me.components)
        Me.DSL_4 = New MetroSuite.MetroLabel()
        Me.DSL_Error = New MetroSuite.MetroLabel()
        Me.MB4 = New MetroSuite.MetroButton()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.App_Logo = New System.Windows.Forms.PictureBox()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.Fritz_Model = New System.Windows.Forms.Label()
        Me.AVM_Logo = New System.Windows.Forms.PictureBox()
        Me.P5 = New System.Windows.Forms.Panel()
        Me.MetroLabel5 = New MetroSuite.MetroLabel()
        Me.MCB4 = New MetroSuite.MetroComboBox()
        Me.MetroLabel6 = New MetroSuite.MetroLabel()
        Me.MTC1.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage2.SuspendLayout
        Me.P4.SuspendLayout
        Me.P3.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.Panel1.SuspendLayout
        Me.TabPage5.SuspendLayout
        Me.TabPage7.SuspendLayout
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.App_Logo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.P1.SuspendLayout
        CType(Me.AVM_Logo,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'MTC1
        '
        Me.MTC1.Alignment = System.Windows.Forms.TabAlignment.Top
        Me.MTC1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MTC1.AnimationSpeed = 20
        Me.MTC1.Appearance = System.Windows.Forms.Appearance.Normal
        Me.MTC1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MTC1.BorderColor = System.Drawing.Color.LightGray
        Me.MTC1.Controls.Add(Me.TabPage1)
        Me.MTC1.Controls.Add(Me.TabPage2)
        Me.MTC1.Controls.Add(Me.TabPage3)
        Me.MTC1.Controls.Add(Me.TabPage4)
        Me.MTC1.Controls.Add(Me.TabPage5)
        Me.MTC1.Controls.Add(Me.TabPage6)
        Me.MTC1.Controls.Add(Me.TabPage7)
        Me.MTC1.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MTC1.HeaderForeColor = System.Drawing.Color.FromArgb(CType(CType(150,Byte),Integer), CType(CType(150,Byte),Integer), CType(CType(150,Byte),Integer))
        Me.MTC1.HeaderItemColor = System.Drawing.Color.White
        Me.MTC1.HotTrack = true
        Me.MTC1.HoverBorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MTC1.HoverColor = System.Drawing.Color.White
        Me.MTC1.ItemColor = System.Drawing.Color.White
        Me.MTC1.ItemForeColor = System.Drawing.Color.Black
        Me.MTC1.ItemSize = New System.Drawing.Size(120, 45)
        Me.MTC1.Location = New System.Drawing.Point(12, 128)
        Me.MTC1.Multiline = true
        Me.MTC1.Name = "MTC1"
        Me.MTC1.SelectedBorderColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MTC1.SelectedForeColor = System.Drawing.Color.White
        Me.MTC1.SelectedIndex = 0
        Me.MTC1.SelectedItemColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MTC1.SelectedItemLineColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MTC1.Size = New System.Drawing.Size(848, 370)
        Me.MTC1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MTC1.TabContainerColor = System.Drawing.Color.White
        Me.MTC1.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.MB3)
        Me.TabPage1.Controls.Add(Me.MB1)
        Me.TabPage1.Controls.Add(Me.Fritz_Version)
        Me.TabPage1.Controls.Add(Me.DSL_Version)
        Me.TabPage1.Controls.Add(Me.DSL_Status)
        Me.TabPage1.Controls.Add(Me.DSL_Modem)
        Me.TabPage1.Controls.Add(Me.Fritz_Device)
        Me.TabPage1.Controls.Add(Me.PictureBox2)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.P2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 49)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(840, 317)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Übersicht"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'MB3
        '
        Me.MB3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MB3.BackColor = System.Drawing.Color.Transparent
        Me.MB3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MB3.BorderColor = System.Drawing.Color.Silver
        Me.MB3.DefaultColor = System.Drawing.Color.Transparent
        Me.MB3.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        Me.MB3.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MB3.HoverColor = System.Drawing.SystemColors.ActiveCaption
        Me.MB3.IsRound = true
        Me.MB3.Location = New System.Drawing.Point(570, 269)
        Me.MB3.Name = "MB3"
        Me.MB3.PressedColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MB3.RoundingArc = 15
        Me.MB3.Size = New System.Drawing.Size(125, 35)
        Me.MB3.TabIndex = 9
        Me.MB3.Text = "Developer #01"
        Me.MB3.Visible = false
        '
        'MB1
        '
        Me.MB1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MB1.BackColor = System.Drawing.Color.Transparent
        Me.MB1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MB1.BorderColor = System.Drawing.Color.Silver
        Me.MB1.DefaultColor = System.Drawing.Color.Transparent
        Me.MB1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        Me.MB1.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MB1.HoverColor = System.Drawing.SystemColors.ActiveCaption
        Me.MB1.IsRound = true
        Me.MB1.Location = New System.Drawing.Point(701, 269)
        Me.MB1.Name = "MB1"
        Me.MB1.PressedColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MB1.RoundingArc = 15
        Me.MB1.Size = New System.Drawing.Size(125, 35)
        Me.MB1.TabIndex = 8
        Me.MB1.Text = "Aktualisieren"
        '
        'Fritz_Version
        '
        Me.Fritz_Version.AutoEllipsis = true
        Me.Fritz_Version.BackColor = System.Drawing.Color.Transparent
        Me.Fritz_Version.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.Fritz_Version.Location = New System.Drawing.Point(16, 139)
        Me.Fritz_Version.Name = "Fritz_Version"
        Me.Fritz_Version.Size = New System.Drawing.Size(100, 35)
        Me.Fritz_Version.TabIndex = 7
        Me.Fritz_Version.Text = "v0.00"
        Me.Fritz_Version.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DSL_Version
        '
        Me.DSL_Version.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DSL_Version.AutoEllipsis = true
        Me.DSL_Version.BackColor = System.Drawing.Color.Transparent
        Me.DSL_Version.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.DSL_Version.Location = New System.Drawing.Point(725, 139)
        Me.DSL_Version.Name = "DSL_Version"
        Me.DSL_Version.Size = New System.Drawing.Size(100, 35)
        Me.DSL_Version.TabIndex = 6
        Me.DSL_Version.Text = "DSL"
        Me.DSL_Version.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DSL_Status
        '
        Me.DSL_Status.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DSL_Status.AutoEllipsis = true
        Me.DSL_Status.BackColor = System.Drawing.Color.Transparent
        Me.DSL_Status.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.DSL_Status.Location = New System.Drawing.Point(122, 36)
        Me.DSL_Status.Name = "DSL_Status"
        Me.DSL_Status.Size = New System.Drawing.Size(597, 23)
        Me.DSL_Status.TabIndex = 5
        Me.DSL_Status.Text = "0 / 0"
        Me.DSL_Status.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DSL_Modem
        '
        Me.DSL_Modem.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DSL_Modem.AutoEllipsis = true
        Me.DSL_Modem.BackColor = System.Drawing.Color.Transparent
        Me.DSL_Modem.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.DSL_Modem.Location = New System.Drawing.Point(725, 119)
        Me.DSL_Modem.Name = "DSL_Modem"
        Me.DSL_Modem.Size = New System.Drawing.Size(100, 20)
        Me.DSL_Modem.TabIndex = 4
        Me.DSL_Modem.Text = "DSL"
        Me.DSL_Modem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Fritz_Device
        '
        Me.Fritz_Device.AutoEllipsis = true
        Me.Fritz_Device.BackColor = System.Drawing.Color.Transparent
        Me.Fritz_Device.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.Fritz_Device.Location = New System.Drawing.Point(16, 119)
        Me.Fritz_Device.Name = "Fritz_Device"
        Me.Fritz_Device.Size = New System.Drawing.Size(100, 20)
        Me.Fritz_Device.TabIndex = 3
        Me.Fritz_Device.Text = "FRITZ!Box"
        Me.Fritz_Device.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P2
        '
        Me.P2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.P2.BackColor = System.Drawing.Color.Red
        Me.P2.Location = New System.Drawing.Point(115, 62)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(610, 10)
        Me.P2.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.MB2)
        Me.TabPage2.Controls.Add(Me.P4)
        Me.TabPage2.Controls.Add(Me.ML2)
        Me.TabPage2.Controls.Add(Me.P3)
        Me.TabPage2.Controls.Add(Me.ML1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 49)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(840, 317)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "DSL"
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'MB2
        '
        Me.MB2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MB2.BackColor = System.Drawing.Color.Transparent
        Me.MB2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MB2.BorderColor = System.Drawing.Color.Silver
        Me.MB2.DefaultColor = System.Drawing.Color.Transparent
        Me.MB2.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        Me.MB2.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MB2.HoverColor = System.Drawing.SystemColors.ActiveCaption
        Me.MB2.IsRound = true
        Me.MB2.Location = New System.Drawing.Point(701, 269)
        Me.MB2.Name = "MB2"
        Me.MB2.PressedColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MB2.RoundingArc = 15
        Me.MB2.Size = New System.Drawing.Size(125, 35)
        Me.MB2.TabIndex = 9
        Me.MB2.Text = "Aktualisieren"
        '
        'P4
        '
        Me.P4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.P4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P4.Controls.Add(Me.DSL_4)
        Me.P4.Controls.Add(Me.DSL_Error)
        Me.P4.Location = New System.Drawing.Point(19, 195)
        Me.P4.Name = "P4"
        Me.P4.Size = New System.Drawing.Size(807, 61)
        Me.P4.TabIndex = 7
        '
        'ML2
        '
        Me.ML2.AutoEllipsis = true
        Me.ML2.BackColor = System.Drawing.Color.Transparent
        Me.ML2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ML2.Location = New System.Drawing.Point(16, 169)
        Me.ML2.Name = "ML2"
        Me.ML2.Size = New System.Drawing.Size(810, 23)
        Me.ML2.TabIndex = 6
        Me.ML2.Text = "Fehlerzähler:"
        Me.ML2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'P3
        '
        Me.P3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P3.Controls.Add(Me.DSL_3)
        Me.P3.Controls.Add(Me.DSL_2)
        Me.P3.Controls.Add(Me.DSL_1)
        Me.P3.Controls.Add(Me.DSL_Management)
        Me.P3.Controls.Add(Me.DSL_Min)
        Me.P3.Controls.Add(Me.DSL_Max)
        Me.P3.Location = New System.Drawing.Point(19, 42)
        Me.P3.Name = "P3"
        Me.P3.Size = New System.Drawing.Size(807, 124)
        Me.P3.TabIndex = 5
        '
        'DSL_3
        '
        Me.DSL_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DSL_3.AutoEllipsis = true
        Me.DSL_3.BackColor = System.Drawing.Color.Transparent
        Me.DSL_3.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.DSL_3.Location = New System.Drawing.Point(203, 37)
        Me.DSL_3.Name = "DSL_3"
        Me.DSL_3.Size = New System.Drawing.Size(597, 16)
        Me.DSL_3.TabIndex = 13
        Me.DSL_3.Text = "0 / 0"
        Me.DSL_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DSL_2
        '
        Me.DSL_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DSL_2.AutoEllipsis = true
        Me.DSL_2.BackColor = System.Drawing.Color.Transparent
        Me.DSL_2.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.DSL_2.Location = New System.Drawing.Point(203, 21)
        Me.DSL_2.Name = "DSL_2"
        Me.DSL_2.Size = New System.Drawing.Size(597, 16)
        Me.DSL_2.TabIndex = 12
        Me.DSL_2.Text = "0 / 0"
        Me.DSL_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DSL_1
        '
        Me.DSL_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DSL_1.AutoEllipsis = true
        Me.DSL_1.BackColor = System.Drawing.Color.Transparent
        Me.DSL_1.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.DSL_1.Location = New System.Drawing.Point(203, 5)
        Me.DSL_1.Name = "DSL_1"
        Me.DSL_1.Size = New System.Drawing.Size(597, 16)
        Me.DSL_1.TabIndex = 11
        Me.DSL_1.Text = "0 / 0"
        Me.DSL_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DSL_Management
        '
        Me.DSL_Management.AutoEllipsis = true
        Me.DSL_Management.BackColor = System.Drawing.Color.Transparent
        Me.DSL_Management.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DSL_Management.Location = New System.Drawing.Point(3, 37)
        Me.DSL_Management.Name = "DSL_Management"
        Me.DSL_Management.Size = New System.Drawing.Size(191, 16)
        Me.DSL_Management.TabIndex = 10
        Me.DSL_Management.Text = "Leitungskapazität:"
        Me.DSL_Management.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DSL_Min
        '
        Me.DSL_Min.AutoEllipsis = true
        Me.DSL_Min.BackColor = System.Drawing.Color.Transparent
        Me.DSL_Min.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DSL_Min.Location = New System.Drawing.Point(3, 21)
        Me.DSL_Min.Name = "DSL_Min"
        Me.DSL_Min.Size = New System.Drawing.Size(191, 16)
        Me.DSL_Min.TabIndex = 9
        Me.DSL_Min.Text = "DSLAM-Datenrate Min:"
        Me.DSL_Min.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DSL_Max
        '
        Me.DSL_Max.AutoEllipsis = true
        Me.DSL_Max.BackColor = System.Drawing.Color.Transparent
        Me.DSL_Max.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DSL_Max.Location = New System.Drawing.Point(3, 5)
        Me.DSL_Max.Name = "DSL_Max"
        Me.DSL_Max.Size = New System.Drawing.Size(191, 16)
        Me.DSL_Max.TabIndex = 8
        Me.DSL_Max.Text = "DSLAM-Datenrate Max:"
        Me.DSL_Max.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ML1
        '
        Me.ML1.AutoEllipsis = true
        Me.ML1.BackColor = System.Drawing.Color.Transparent
        Me.ML1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ML1.Location = New System.Drawing.Point(16, 16)
        Me.ML1.Name = "ML1"
        Me.ML1.Size = New System.Drawing.Size(810, 23)
        Me.ML1.TabIndex = 4
        Me.ML1.Text = "Ausgehandelte Verbindungseigenschaften:"
        Me.ML1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.MetroLabel4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 49)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(840, 317)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Spektrum"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.db1)
        Me.Panel1.Controls.Add(Me.MTP1)
        Me.Panel1.Location = New System.Drawing.Point(19, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(807, 124)
        Me.Panel1.TabIndex = 7
        '
        'db1
        '
        Me.db1.AutoEllipsis = true
        Me.db1.BackColor = System.Drawing.Color.Transparent
        Me.db1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.db1.Location = New System.Drawing.Point(5, 5)
        Me.db1.Name = "db1"
        Me.db1.Size = New System.Drawing.Size(155, 16)
        Me.db1.TabIndex = 7
        Me.db1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MTP1
        '
        Me.MTP1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MTP1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MTP1.DefaultColor = System.Drawing.Color.White
        Me.MTP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MTP1.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MTP1.GradientColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(163,Byte),Integer))
        Me.MTP1.Location = New System.Drawing.Point(0, 0)
        Me.MTP1.Name = "MTP1"
        Me.MTP1.ProgressColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MTP1.Size = New System.Drawing.Size(803, 120)
        Me.MTP1.TabIndex = 6
        Me.MTP1.Text = "MTP1"
        Me.MTP1.Value = 0
        '
        'MetroLabel4
        '
        Me.MetroLabel4.AutoEllipsis = true
        Me.MetroLabel4.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel4.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MetroLabel4.Location = New System.Drawing.Point(16, 16)
        Me.MetroLabel4.Name = "MetroLabel4"
        Me.MetroLabel4.Size = New System.Drawing.Size(810, 23)
        Me.MetroLabel4.TabIndex = 5
        Me.MetroLabel4.Text = "Signal / Rausch-Verhältnis in dB:"
        Me.MetroLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 49)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(840, 317)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Statistik"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.MCB4)
        Me.TabPage5.Controls.Add(Me.MetroLabel6)
        Me.TabPage5.Controls.Add(Me.MetroLabel5)
        Me.TabPage5.Controls.Add(Me.P5)
        Me.TabPage5.Controls.Add(Me.MB4)
        Me.TabPage5.Controls.Add(Me.MCB3)
        Me.TabPage5.Controls.Add(Me.MetroLabel3)
        Me.TabPage5.Controls.Add(Me.MCB2)
        Me.TabPage5.Controls.Add(Me.MetroLabel2)
        Me.TabPage5.Controls.Add(Me.MCB1)
        Me.TabPage5.Controls.Add(Me.MetroLabel1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 49)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(840, 317)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TR069"
        Me.TabPage5.UseVisualStyleBackColor = true
        '
        'MCB3
        '
        Me.MCB3.AccentColor = System.Drawing.Color.DodgerBlue
        Me.MCB3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MCB3.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MCB3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MCB3.DefaultColor = System.Drawing.Color.White
        Me.MCB3.DisabledColor = System.Drawing.Color.DarkGray
        Me.MCB3.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.MCB3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MCB3.Enabled = false
        Me.MCB3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MCB3.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MCB3.FormattingEnabled = true
        Me.MCB3.Items.AddRange(New Object() {"N/A"})
        Me.MCB3.Location = New System.Drawing.Point(190, 75)
        Me.MCB3.Name = "MCB3"
        Me.MCB3.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(30,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MCB3.Size = New System.Drawing.Size(636, 24)
        Me.MCB3.TabIndex = 10
        '
        'MetroLabel3
        '
        Me.MetroLabel3.AutoEllipsis = true
        Me.MetroLabel3.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel3.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MetroLabel3.Location = New System.Drawing.Point(16, 76)
        Me.MetroLabel3.Name = "MetroLabel3"
        Me.MetroLabel3.Size = New System.Drawing.Size(810, 23)
        Me.MetroLabel3.TabIndex = 9
        Me.MetroLabel3.Text = "Fritz!Build (TR069):"
        Me.MetroLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MCB2
        '
        Me.MCB2.AccentColor = System.Drawing.Color.DodgerBlue
        Me.MCB2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MCB2.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MCB2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MCB2.DefaultColor = System.Drawing.Color.White
        Me.MCB2.DisabledColor = System.Drawing.Color.DarkGray
        Me.MCB2.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.MCB2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MCB2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MCB2.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MCB2.FormattingEnabled = true
        Me.MCB2.Items.AddRange(New Object() {"N/A", "Aktiviert", "Deaktiviert"})
        Me.MCB2.Location = New System.Drawing.Point(190, 105)
        Me.MCB2.Name = "MCB2"
        Me.MCB2.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(30,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MCB2.Size = New System.Drawing.Size(636, 24)
        Me.MCB2.TabIndex = 8
        '
        'MetroLabel2
        '
        Me.MetroLabel2.AutoEllipsis = true
        Me.MetroLabel2.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel2.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MetroLabel2.Location = New System.Drawing.Point(16, 106)
        Me.MetroLabel2.Name = "MetroLabel2"
        Me.MetroLabel2.Size = New System.Drawing.Size(810, 23)
        Me.MetroLabel2.TabIndex = 7
        Me.MetroLabel2.Text = "MyFritz (TR069):"
        Me.MetroLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MCB1
        '
        Me.MCB1.AccentColor = System.Drawing.Color.DodgerBlue
        Me.MCB1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MCB1.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MCB1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MCB1.DefaultColor = System.Drawing.Color.White
        Me.MCB1.DisabledColor = System.Drawing.Color.DarkGray
        Me.MCB1.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.MCB1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MCB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MCB1.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MCB1.FormattingEnabled = true
        Me.MCB1.Items.AddRange(New Object() {"N/A", "Aktiviert", "Deaktiviert"})
        Me.MCB1.Location = New System.Drawing.Point(190, 15)
        Me.MCB1.Name = "MCB1"
        Me.MCB1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(30,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MCB1.Size = New System.Drawing.Size(636, 24)
        Me.MCB1.TabIndex = 6
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoEllipsis = true
        Me.MetroLabel1.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MetroLabel1.Location = New System.Drawing.Point(16, 16)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(810, 23)
        Me.MetroLabel1.TabIndex = 5
        Me.MetroLabel1.Text = "Firmware-Download (TR069):"
        Me.MetroLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 49)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(840, 317)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Feedback"
        Me.TabPage6.UseVisualStyleBackColor = true
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.App_OEM)
        Me.TabPage7.Controls.Add(Me.App_Version)
        Me.TabPage7.Controls.Add(Me.App_Name)
        Me.TabPage7.Controls.Add(Me.App_Logo)
        Me.TabPage7.Location = New System.Drawing.Point(4, 49)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(840, 317)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Fritz!DSL Info ..."
        Me.TabPage7.UseVisualStyleBackColor = true
        '
        'App_OEM
        '
        Me.App_OEM.AutoEllipsis = true
        Me.App_OEM.BackColor = System.Drawing.Color.Transparent
        Me.App_OEM.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.App_OEM.Location = New System.Drawing.Point(91, 62)
        Me.App_OEM.Name = "App_OEM"
        Me.App_OEM.Size = New System.Drawing.Size(731, 23)
        Me.App_OEM.TabIndex = 8
        Me.App_OEM.Text = "meltavio-studio ©"
        Me.App_OEM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'App_Version
        '
        Me.App_Version.AutoEllipsis = true
        Me.App_Version.BackColor = System.Drawing.Color.Transparent
        Me.App_Version.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.App_Version.Location = New System.Drawing.Point(91, 39)
        Me.App_Version.Name = "App_Version"
        Me.App_Version.Size = New System.Drawing.Size(731, 23)
        Me.App_Version.TabIndex = 6
        Me.App_Version.Text = "v0.00"
        Me.App_Version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'App_Name
        '
        Me.App_Name.AutoEllipsis = true
        Me.App_Name.BackColor = System.Drawing.Color.Transparent
        Me.App_Name.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.App_Name.Location = New System.Drawing.Point(91, 16)
        Me.App_Name.Name = "App_Name"
        Me.App_Name.Size = New System.Drawing.Size(731, 23)
        Me.App_Name.TabIndex = 5
        Me.App_Name.Text = "Fritz!DSL"
        Me.App_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TR64
        '
        Me.TR64.Interval = 975
        '
        'App_Branding
        '
        Me.App_Branding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.App_Branding.BackColor = System.Drawing.Color.Transparent
        Me.App_Branding.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.App_Branding.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.App_Branding.DefaultColor = System.Drawing.Color.Gainsboro
        Me.App_Branding.DisabledColor = System.Drawing.Color.Gainsboro
        Me.App_Branding.Enabled = false
        Me.App_Branding.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.App_Branding.HoverColor = System.Drawing.Color.Gainsboro
        Me.App_Branding.IsRound = true
        Me.App_Branding.Location = New System.Drawing.Point(12, 500)
        Me.App_Branding.Name = "App_Branding"
        Me.App_Branding.PressedColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.App_Branding.RoundingArc = 10
        Me.App_Branding.Size = New System.Drawing.Size(844, 20)
        Me.App_Branding.TabIndex = 3
        Me.App_Branding.Text = "AVM Computersysteme Vertriebs GmbH © | meltavio-studio ©"
        '
        'db_sc1
        '
        Me.db_sc1.Interval = 975
        '
        'db_sc2
        '
        Me.db_sc2.Interval = 975
        '
        'DSL_4
        '
        Me.DSL_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.DSL_4.AutoEllipsis = true
        Me.DSL_4.BackColor = System.Drawing.Color.Transparent
        Me.DSL_4.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.DSL_4.Location = New System.Drawing.Point(200, 5)
        Me.DSL_4.Name = "DSL_4"
        Me.DSL_4.Size = New System.Drawing.Size(597, 16)
        Me.DSL_4.TabIndex = 13
        Me.DSL_4.Text = "0 / 0"
        Me.DSL_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DSL_Error
        '
        Me.DSL_Error.AutoEllipsis = true
        Me.DSL_Error.BackColor = System.Drawing.Color.Transparent
        Me.DSL_Error.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.DSL_Error.Location = New System.Drawing.Point(3, 5)
        Me.DSL_Error.Name = "DSL_Error"
        Me.DSL_Error.Size = New System.Drawing.Size(191, 16)
        Me.DSL_Error.TabIndex = 12
        Me.DSL_Error.Text = "Nicht behebbare Fehler (CRC):"
        Me.DSL_Error.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MB4
        '
        Me.MB4.BackColor = System.Drawing.Color.Transparent
        Me.MB4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MB4.BorderColor = System.Drawing.Color.Silver
        Me.MB4.DefaultColor = System.Drawing.Color.Transparent
        Me.MB4.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer), CType(CType(250,Byte),Integer))
        Me.MB4.Font = New System.Drawing.Font("Segoe UI Semibold", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MB4.HoverColor = System.Drawing.SystemColors.ActiveCaption
        Me.MB4.IsRound = true
        Me.MB4.Location = New System.Drawing.Point(19, 181)
        Me.MB4.Name = "MB4"
        Me.MB4.PressedColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MB4.RoundingArc = 15
        Me.MB4.Size = New System.Drawing.Size(125, 35)
        Me.MB4.TabIndex = 11
        Me.MB4.Text = "tr64desc.xml Lesen ..."
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = My.Resources.Resources.DSL
        Me.PictureBox2.Location = New System.Drawing.Point(725, 16)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = false
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.Box
        Me.PictureBox1.Location = New System.Drawing.Point(16, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = false
        '
        'App_Logo
        '
        Me.App_Logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.App_Logo.Image = My.Resources.Resources.icon
        Me.App_Logo.Location = New System.Drawing.Point(16, 16)
        Me.App_Logo.Name = "App_Logo"
        Me.App_Logo.Size = New System.Drawing.Size(69, 69)
        Me.App_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.App_Logo.TabIndex = 7
        Me.App_Logo.TabStop = false
        '
        'P1
        '
        Me.P1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.P1.BackgroundImage = My.Resources.Resources.Task
        Me.P1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P1.Controls.Add(Me.Fritz_Model)
        Me.P1.Location = New System.Drawing.Point(142, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(732, 113)
        Me.P1.TabIndex = 1
        '
        'Fritz_Model
        '
        Me.Fritz_Model.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Fritz_Model.AutoEllipsis = true
        Me.Fritz_Model.BackColor = System.Drawing.Color.Transparent
        Me.Fritz_Model.Font = New System.Drawing.Font("Microsoft YaHei", 24!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Fritz_Model.ForeColor = System.Drawing.Color.White
        Me.Fritz_Model.Location = New System.Drawing.Point(9, 9)
        Me.Fritz_Model.Name = "Fritz_Model"
        Me.Fritz_Model.Size = New System.Drawing.Size(709, 95)
        Me.Fritz_Model.TabIndex = 0
        Me.Fritz_Model.Text = "Fritz!DSL"
        Me.Fritz_Model.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AVM_Logo
        '
        Me.AVM_Logo.BackColor = System.Drawing.Color.Transparent
        Me.AVM_Logo.Image = My.Resources.Resources.Task_Logo
        Me.AVM_Logo.Location = New System.Drawing.Point(0, 0)
        Me.AVM_Logo.Name = "AVM_Logo"
        Me.AVM_Logo.Size = New System.Drawing.Size(145, 113)
        Me.AVM_Logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.AVM_Logo.TabIndex = 0
        Me.AVM_Logo.TabStop = false
        '
        'P5
        '
        Me.P5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.P5.BackColor = System.Drawing.Color.DimGray
        Me.P5.Location = New System.Drawing.Point(19, 143)
        Me.P5.Name = "P5"
        Me.P5.Size = New System.Drawing.Size(807, 2)
        Me.P5.TabIndex = 12
        '
        'MetroLabel5
        '
        Me.MetroLabel5.AutoEllipsis = true
        Me.MetroLabel5.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel5.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MetroLabel5.Location = New System.Drawing.Point(16, 155)
        Me.MetroLabel5.Name = "MetroLabel5"
        Me.MetroLabel5.Size = New System.Drawing.Size(810, 23)
        Me.MetroLabel5.TabIndex = 13
        Me.MetroLabel5.Text = "Experimentelle Developer-Funktionen:"
        Me.MetroLabel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MCB4
        '
        Me.MCB4.AccentColor = System.Drawing.Color.DodgerBlue
        Me.MCB4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.MCB4.ArrowColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MCB4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer), CType(CType(98,Byte),Integer))
        Me.MCB4.DefaultColor = System.Drawing.Color.White
        Me.MCB4.DisabledColor = System.Drawing.Color.DarkGray
        Me.MCB4.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.MCB4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MCB4.Enabled = false
        Me.MCB4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.MCB4.Font = New System.Drawing.Font("Segoe UI", 9!)
        Me.MCB4.FormattingEnabled = true
        Me.MCB4.Items.AddRange(New Object() {"N/A", "Aktiviert", "Deaktiviert"})
        Me.MCB4.Location = New System.Drawing.Point(190, 45)
        Me.MCB4.Name = "MCB4"
        Me.MCB4.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(30,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(122,Byte),Integer), CType(CType(204,Byte),Integer))
        Me.MCB4.Size = New System.Drawing.Size(636, 24)
        Me.MCB4.TabIndex = 15
        '
        'MetroLabel6
        '
        Me.MetroLabel6.AutoEllipsis = true
        Me.MetroLabel6.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel6.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.MetroLabel6.Location = New System.Drawing.Point(16, 46)
        Me.MetroLabel6.Name = "MetroLabel6"
        Me.MetroLabel6.Size = New System.Drawing.Size(810, 23)
        Me.MetroLabel6.TabIndex = 14
        Me.MetroLabel6.Text = "Seriennummer (TR069):"
        Me.MetroLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(872, 531)
        Me.Controls.Add(Me.App_Branding)
        Me.Controls.Add(Me.MTC1)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.AVM_Logo)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(888, 765)
        Me.MinimumSize = New System.Drawing.Size(888, 570)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fritz!DSL"
        Me.MTC1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage2.ResumeLayout(false)
        Me.P4.ResumeLayout(false)
        Me.P3.ResumeLayout(false)
        Me.TabPage3.ResumeLayout(false)
        Me.Panel1.ResumeLayout(false)
        Me.TabPage5.ResumeLayout(false)
        Me.TabPage7.ResumeLayout(false)
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.App_Logo,System.ComponentModel.ISupportInitialize).EndInit
        Me.P1.ResumeLayout(false)
        CType(Me.AVM_Logo,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents MetroAnimator1 As MetroSuite.Components.MetroAnimator
    Friend WithEvents AVM_Logo As PictureBox
    Friend WithEvents P1 As Panel
    Friend WithEvents MTC1 As MetroSuite.MetroTabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents TabPage7 As TabPage
    Friend WithEvents Fritz_Model As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents P2 As Panel
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Fritz_Device As MetroSuite.MetroLabel
    Friend WithEvents DSL_Modem As MetroSuite.MetroLabel
    Friend WithEvents DSL_Status As MetroSuite.MetroLabel
    Friend WithEvents ML1 As MetroSuite.MetroLabel
    Friend WithEvents P3 As Panel
    Friend WithEvents ML2 As MetroSuite.MetroLabel
    Friend WithEvents P4 As Panel
    Friend WithEvents DSL_Version As MetroSuite.MetroLabel
    Friend WithEvents Fritz_Version As MetroSuite.MetroLabel
    Friend WithEvents MB1 As MetroSuite.MetroButton
    Friend WithEvents MB2 As MetroSuite.MetroButton
    Friend WithEvents TR64 As Timer
    Friend WithEvents TR32 As Timer
    Friend WithEvents TR48 As Timer
    Friend WithEvents MB3 As MetroSuite.MetroButton
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents MCB1 As MetroSuite.MetroComboBox
    Friend WithEvents App_Name As MetroSuite.MetroLabel
    Friend WithEvents App_Version As MetroSuite.MetroLabel
    Friend WithEvents App_Logo As PictureBox
    Friend WithEvents App_OEM As MetroSuite.MetroLabel
    Friend WithEvents App_Branding As MetroSuite.MetroButton
    Friend WithEvents MCB2 As MetroSuite.MetroComboBox
    Friend WithEvents MetroLabel2 As MetroSuite.MetroLabel
    Friend WithEvents MCB3 As MetroSuite.MetroComboBox
    Friend WithEvents MetroLabel3 As MetroSuite.MetroLabel
    Friend WithEvents MetroLabel4 As MetroSuite.MetroLabel
    Friend WithEvents MTP1 As MetroSuite.Extension.Controls.MetroTriangularProgress
    Friend WithEvents Panel1 As Panel
    Friend WithEvents db1 As MetroSuite.MetroLabel
    Friend WithEvents db_sc1 As Timer
    Friend WithEvents db_sc2 As Timer
    Friend WithEvents DSL_Max As MetroSuite.MetroLabel
    Friend WithEvents DSL_Min As MetroSuite.MetroLabel
    Friend WithEvents DSL_Management As MetroSuite.MetroLabel
    Friend WithEvents DSL_3 As MetroSuite.MetroLabel
    Friend WithEvents DSL_2 As MetroSuite.MetroLabel
    Friend WithEvents DSL_1 As MetroSuite.MetroLabel
    Friend WithEvents DSL_4 As MetroSuite.MetroLabel
    Friend WithEvents DSL_Error As MetroSuite.MetroLabel
    Friend WithEvents MB4 As MetroSuite.MetroButton
    Friend WithEvents P5 As Panel
    Friend WithEvents MetroLabel5 As MetroSuite.MetroLabel
    Friend WithEvents MCB4 As MetroSuite.MetroComboBox
    Friend WithEvents MetroLabel6 As MetroSuite.MetroLabel
End Class
