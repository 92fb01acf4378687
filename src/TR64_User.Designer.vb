<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TR64_User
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TR64_User))
        Me.DSL_Modem = New MetroSuite.MetroLabel()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.Fritz_Model = New System.Windows.Forms.Label()
        Me.MetroLabel1 = New MetroSuite.MetroLabel()
        Me.TR064_User = New MetroSuite.MetroTextbox()
        Me.TR064_Passwort = New MetroSuite.MetroTextbox()
        Me.MetroButton1 = New MetroSuite.MetroButton()
        Me.P1.SuspendLayout()
        Me.SuspendLayout()
        '
        'DSL_Modem
        '
        Me.DSL_Modem.AutoEllipsis = True
        Me.DSL_Modem.BackColor = System.Drawing.Color.Transparent
        Me.DSL_Modem.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DSL_Modem.Location = New System.Drawing.Point(13, 130)
        Me.DSL_Modem.Name = "DSL_Modem"
        Me.DSL_Modem.Size = New System.Drawing.Size(100, 27)
        Me.DSL_Modem.TabIndex = 5
        Me.DSL_Modem.Text = "Benutzer:"
        Me.DSL_Modem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P1
        '
        Me.P1.BackgroundImage = My.Resources.Resources.Task
        Me.P1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P1.Controls.Add(Me.Fritz_Model)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(344, 113)
        Me.P1.TabIndex = 2
        '
        'Fritz_Model
        '
        Me.Fritz_Model.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Fritz_Model.AutoEllipsis = True
        Me.Fritz_Model.BackColor = System.Drawing.Color.Transparent
        Me.Fritz_Model.Font = New System.Drawing.Font("Microsoft YaHei", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fritz_Model.ForeColor = System.Drawing.Color.White
        Me.Fritz_Model.Location = New System.Drawing.Point(9, 9)
        Me.Fritz_Model.Name = "Fritz_Model"
        Me.Fritz_Model.Size = New System.Drawing.Size(321, 95)
        Me.Fritz_Model.TabIndex = 0
        Me.Fritz_Model.Text = "Anmelden (TR064)"
        Me.Fritz_Model.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MetroLabel1
        '
        Me.MetroLabel1.AutoEllipsis = True
        Me.MetroLabel1.BackColor = System.Drawing.Color.Transparent
        Me.MetroLabel1.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroLabel1.Location = New System.Drawing.Point(13, 160)
        Me.MetroLabel1.Name = "MetroLabel1"
        Me.MetroLabel1.Size = New System.Drawing.Size(100, 27)
        Me.MetroLabel1.TabIndex = 6
        Me.MetroLabel1.Text = "Passwort:"
        Me.MetroLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TR064_User
        '
        Me.TR064_User.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TR064_User.BackColor = System.Drawing.Color.Gainsboro
        Me.TR064_User.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TR064_User.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.TR064_User.DefaultColor = System.Drawing.Color.White
        Me.TR064_User.DisabledColor = System.Drawing.Color.Gainsboro
        Me.TR064_User.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TR064_User.HasContextMenu = False
        Me.TR064_User.HideSelection = False
        Me.TR064_User.HoverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TR064_User.Location = New System.Drawing.Point(119, 130)
        Me.TR064_User.Name = "TR064_User"
        Me.TR064_User.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TR064_User.Size = New System.Drawing.Size(211, 27)
        Me.TR064_User.TabIndex = 7
        '
        'TR064_Passwort
        '
        Me.TR064_Passwort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TR064_Passwort.BackColor = System.Drawing.Color.Gainsboro
        Me.TR064_Passwort.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.TR064_Passwort.BorderColor = System.Drawing.Color.FromArgb(CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.TR064_Passwort.DefaultColor = System.Drawing.Color.White
        Me.TR064_Passwort.DisabledColor = System.Drawing.Color.Gainsboro
        Me.TR064_Passwort.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TR064_Passwort.HasContextMenu = False
        Me.TR064_Passwort.HideSelection = False
        Me.TR064_Passwort.HoverColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.TR064_Passwort.Location = New System.Drawing.Point(119, 160)
        Me.TR064_Passwort.Name = "TR064_Passwort"
        Me.TR064_Passwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.TR064_Passwort.Size = New System.Drawing.Size(211, 27)
        Me.TR064_Passwort.TabIndex = 8
        Me.TR064_Passwort.UseSystemPasswordChar = True
        '
        'MetroButton1
        '
        Me.MetroButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MetroButton1.BackColor = System.Drawing.Color.Transparent
        Me.MetroButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MetroButton1.BorderColor = System.Drawing.Color.Silver
        Me.MetroButton1.DefaultColor = System.Drawing.Color.Transparent
        Me.MetroButton1.DisabledColor = System.Drawing.Color.FromArgb(CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.MetroButton1.Font = New System.Drawing.Font("Segoe UI Semibold", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MetroButton1.HoverColor = System.Drawing.SystemColors.ActiveCaption
        Me.MetroButton1.IsRound = True
        Me.MetroButton1.Location = New System.Drawing.Point(205, 199)
        Me.MetroButton1.Name = "MetroButton1"
        Me.MetroButton1.PressedColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.MetroButton1.RoundingArc = 15
        Me.MetroButton1.Size = New System.Drawing.Size(125, 35)
        Me.MetroButton1.TabIndex = 9
        Me.MetroButton1.Text = "Anmelden"
        '
        'TR64_User
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(344, 246)
        Me.Controls.Add(Me.MetroButton1)
        Me.Controls.Add(Me.TR064_Passwort)
        Me.Controls.Add(Me.TR064_User)
        Me.Controls.Add(Me.MetroLabel1)
        Me.Controls.Add(Me.DSL_Modem)
        Me.Controls.Add(Me.P1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TR64_User"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TR064_User"
        Me.P1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents P1 As Panel
    Friend WithEvents Fritz_Model As Label
    Friend WithEvents DSL_Modem As MetroSuite.MetroLabel
    Friend WithEvents MetroLabel1 As MetroSuite.MetroLabel
    Friend WithEvents TR064_User As MetroSuite.MetroTextbox
    Friend WithEvents TR064_Passwort As MetroSuite.MetroTextbox
    Friend WithEvents MetroButton1 As MetroSuite.MetroButton
End Class
