<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TR64dESC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TR64dESC))
        Me.MetroButton1 = New MetroSuite.MetroButton()
        Me.P1 = New System.Windows.Forms.Panel()
        Me.Fritz_Model = New System.Windows.Forms.Label()
        Me.LB1 = New System.Windows.Forms.ListBox()
        Me.P1.SuspendLayout()
        Me.SuspendLayout()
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
        Me.MetroButton1.Location = New System.Drawing.Point(735, 484)
        Me.MetroButton1.Name = "MetroButton1"
        Me.MetroButton1.PressedColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.MetroButton1.RoundingArc = 15
        Me.MetroButton1.Size = New System.Drawing.Size(125, 35)
        Me.MetroButton1.TabIndex = 12
        Me.MetroButton1.Text = "Zurück"
        '
        'P1
        '
        Me.P1.BackgroundImage = My.Resources.Resources.Task
        Me.P1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.P1.Controls.Add(Me.Fritz_Model)
        Me.P1.Dock = System.Windows.Forms.DockStyle.Top
        Me.P1.Location = New System.Drawing.Point(0, 0)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(872, 113)
        Me.P1.TabIndex = 13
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
        Me.Fritz_Model.Size = New System.Drawing.Size(849, 95)
        Me.Fritz_Model.TabIndex = 0
        Me.Fritz_Model.Text = "Datei: TR64dESC.xml"
        Me.Fritz_Model.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LB1
        '
        Me.LB1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LB1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB1.FormattingEnabled = True
        Me.LB1.ItemHeight = 16
        Me.LB1.Location = New System.Drawing.Point(16, 134)
        Me.LB1.Name = "LB1"
        Me.LB1.Size = New System.Drawing.Size(842, 324)
        Me.LB1.TabIndex = 14
        '
        'TR64dESC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(872, 531)
        Me.Controls.Add(Me.LB1)
        Me.Controls.Add(Me.P1)
        Me.Controls.Add(Me.MetroButton1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(888, 765)
        Me.MinimumSize = New System.Drawing.Size(888, 570)
        Me.Name = "TR64dESC"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TR64dESC.xml"
        Me.P1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MetroButton1 As MetroSuite.MetroButton
    Friend WithEvents P1 As Panel
    Friend WithEvents Fritz_Model As Label
    Friend WithEvents LB1 As ListBox
End Class
