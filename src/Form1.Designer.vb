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
        Me.Karte = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LocSave1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.loca2 = New System.Windows.Forms.TextBox()
        Me.loca1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.WinkelPix = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.RichtungTXT = New System.Windows.Forms.TextBox()
        Me.EntfernungTXT = New System.Windows.Forms.TextBox()
        Me.RichtungListe = New System.Windows.Forms.ImageList(Me.components)
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ZoomBar = New System.Windows.Forms.TrackBar()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.ProgInfo = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Button6 = New System.Windows.Forms.Button()
        CType(Me.Karte, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.WinkelPix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgInfo.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Karte
        '
        Me.Karte.BackColor = System.Drawing.Color.White
        Me.Karte.BackgroundImage = CType(resources.GetObject("Karte.BackgroundImage"), System.Drawing.Image)
        Me.Karte.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Karte.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Karte.InitialImage = CType(resources.GetObject("Karte.InitialImage"), System.Drawing.Image)
        Me.Karte.Location = New System.Drawing.Point(242, 9)
        Me.Karte.Name = "Karte"
        Me.Karte.Size = New System.Drawing.Size(480, 480)
        Me.Karte.TabIndex = 0
        Me.Karte.TabStop = False
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Location = New System.Drawing.Point(12, 179)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(208, 44)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Berechnung ausführen"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LocSave1)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Button2)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.loca2)
        Me.GroupBox1.Controls.Add(Me.loca1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(207, 138)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Eingabe "
        '
        'LocSave1
        '
        Me.LocSave1.AutoSize = True
        Me.LocSave1.Checked = True
        Me.LocSave1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LocSave1.Location = New System.Drawing.Point(22, 65)
        Me.LocSave1.Name = "LocSave1"
        Me.LocSave1.Size = New System.Drawing.Size(114, 17)
        Me.LocSave1.TabIndex = 6
        Me.LocSave1.Text = "Eingabe speichern"
        Me.LocSave1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.Location = New System.Drawing.Point(133, 102)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(59, 26)
        Me.Button3.TabIndex = 5
        Me.Button3.Text = "Karte >>"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.Location = New System.Drawing.Point(133, 33)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(59, 26)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "Karte >>"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(19, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Locator 2"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(19, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Locator 1"
        '
        'loca2
        '
        Me.loca2.BackColor = System.Drawing.Color.White
        Me.loca2.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.loca2.Font = New System.Drawing.Font("Verdana", 12.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loca2.ForeColor = System.Drawing.Color.Navy
        Me.loca2.Location = New System.Drawing.Point(16, 101)
        Me.loca2.MaxLength = 6
        Me.loca2.Name = "loca2"
        Me.loca2.Size = New System.Drawing.Size(111, 27)
        Me.loca2.TabIndex = 1
        Me.loca2.Text = "JO55KK"
        Me.loca2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'loca1
        '
        Me.loca1.BackColor = System.Drawing.Color.White
        Me.loca1.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.loca1.Font = New System.Drawing.Font("Verdana", 12.24!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loca1.ForeColor = System.Drawing.Color.Navy
        Me.loca1.Location = New System.Drawing.Point(16, 32)
        Me.loca1.MaxLength = 6
        Me.loca1.Name = "loca1"
        Me.loca1.Size = New System.Drawing.Size(111, 27)
        Me.loca1.TabIndex = 0
        Me.loca1.Text = "JO51LM"
        Me.loca1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.WinkelPix)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.RichtungTXT)
        Me.GroupBox2.Controls.Add(Me.EntfernungTXT)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 229)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(207, 260)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Ergebnis"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Teal
        Me.Label10.Location = New System.Drawing.Point(91, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(25, 26)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "S"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Teal
        Me.Label9.Location = New System.Drawing.Point(91, 108)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 24)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "N"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Teal
        Me.Label8.Location = New System.Drawing.Point(24, 169)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 26)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "W"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Teal
        Me.Label7.Location = New System.Drawing.Point(154, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(28, 26)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "O"
        '
        'WinkelPix
        '
        Me.WinkelPix.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.WinkelPix.BackgroundImage = CType(resources.GetObject("WinkelPix.BackgroundImage"), System.Drawing.Image)
        Me.WinkelPix.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.WinkelPix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.WinkelPix.Location = New System.Drawing.Point(49, 127)
        Me.WinkelPix.Name = "WinkelPix"
        Me.WinkelPix.Size = New System.Drawing.Size(110, 110)
        Me.WinkelPix.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.WinkelPix.TabIndex = 4
        Me.WinkelPix.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(18, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Richtung"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(18, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Entfernung"
        '
        'RichtungTXT
        '
        Me.RichtungTXT.BackColor = System.Drawing.Color.White
        Me.RichtungTXT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.RichtungTXT.Enabled = False
        Me.RichtungTXT.Font = New System.Drawing.Font("Verdana", 12.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichtungTXT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.RichtungTXT.Location = New System.Drawing.Point(16, 78)
        Me.RichtungTXT.MaxLength = 20
        Me.RichtungTXT.Name = "RichtungTXT"
        Me.RichtungTXT.ReadOnly = True
        Me.RichtungTXT.Size = New System.Drawing.Size(177, 27)
        Me.RichtungTXT.TabIndex = 1
        Me.RichtungTXT.Text = "--"
        Me.RichtungTXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EntfernungTXT
        '
        Me.EntfernungTXT.BackColor = System.Drawing.Color.White
        Me.EntfernungTXT.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.EntfernungTXT.Enabled = False
        Me.EntfernungTXT.Font = New System.Drawing.Font("Verdana", 12.24!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EntfernungTXT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.EntfernungTXT.Location = New System.Drawing.Point(16, 32)
        Me.EntfernungTXT.MaxLength = 20
        Me.EntfernungTXT.Name = "EntfernungTXT"
        Me.EntfernungTXT.ReadOnly = True
        Me.EntfernungTXT.Size = New System.Drawing.Size(177, 27)
        Me.EntfernungTXT.TabIndex = 0
        Me.EntfernungTXT.Text = "--"
        Me.EntfernungTXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'RichtungListe
        '
        Me.RichtungListe.ImageStream = CType(resources.GetObject("RichtungListe.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.RichtungListe.TransparentColor = System.Drawing.Color.Transparent
        Me.RichtungListe.Images.SetKeyName(0, "0.png")
        Me.RichtungListe.Images.SetKeyName(1, "10.png")
        Me.RichtungListe.Images.SetKeyName(2, "20.png")
        Me.RichtungListe.Images.SetKeyName(3, "30.png")
        Me.RichtungListe.Images.SetKeyName(4, "40.png")
        Me.RichtungListe.Images.SetKeyName(5, "50.png")
        Me.RichtungListe.Images.SetKeyName(6, "60.png")
        Me.RichtungListe.Images.SetKeyName(7, "70.png")
        Me.RichtungListe.Images.SetKeyName(8, "80.png")
        Me.RichtungListe.Images.SetKeyName(9, "90.png")
        Me.RichtungListe.Images.SetKeyName(10, "100.png")
        Me.RichtungListe.Images.SetKeyName(11, "110.png")
        Me.RichtungListe.Images.SetKeyName(12, "120.png")
        Me.RichtungListe.Images.SetKeyName(13, "130.png")
        Me.RichtungListe.Images.SetKeyName(14, "140.png")
        Me.RichtungListe.Images.SetKeyName(15, "150.png")
        Me.RichtungListe.Images.SetKeyName(16, "160.png")
        Me.RichtungListe.Images.SetKeyName(17, "170.png")
        Me.RichtungListe.Images.SetKeyName(18, "180.png")
        Me.RichtungListe.Images.SetKeyName(19, "190.png")
        Me.RichtungListe.Images.SetKeyName(20, "200.png")
        Me.RichtungListe.Images.SetKeyName(21, "210.png")
        Me.RichtungListe.Images.SetKeyName(22, "220.png")
        Me.RichtungListe.Images.SetKeyName(23, "230.png")
        Me.RichtungListe.Images.SetKeyName(24, "240.png")
        Me.RichtungListe.Images.SetKeyName(25, "250.png")
        Me.RichtungListe.Images.SetKeyName(26, "260.png")
        Me.RichtungListe.Images.SetKeyName(27, "270.png")
        Me.RichtungListe.Images.SetKeyName(28, "280.png")
        Me.RichtungListe.Images.SetKeyName(29, "290.png")
        Me.RichtungListe.Images.SetKeyName(30, "300.png")
        Me.RichtungListe.Images.SetKeyName(31, "310.png")
        Me.RichtungListe.Images.SetKeyName(32, "320.png")
        Me.RichtungListe.Images.SetKeyName(33, "330.png")
        Me.RichtungListe.Images.SetKeyName(34, "340.png")
        Me.RichtungListe.Images.SetKeyName(35, "350.png")
        Me.RichtungListe.Images.SetKeyName(36, "360.png")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(495, 508)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(227, 24)
        Me.LinkLabel1.TabIndex = 4
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.radiotools.example"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(495, 492)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(199, 20)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Software für Hobbyfunker"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 492)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(230, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Voice-Server für Hobbyfunker"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(12, 508)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(275, 24)
        Me.LinkLabel2.TabIndex = 6
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "ts3server://voice.radiotools.example"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ZoomBar)
        Me.GroupBox3.Location = New System.Drawing.Point(297, 492)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(187, 39)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " Zoom "
        '
        'ZoomBar
        '
        Me.ZoomBar.AutoSize = False
        Me.ZoomBar.Enabled = False
        Me.ZoomBar.LargeChange = 1
        Me.ZoomBar.Location = New System.Drawing.Point(6, 13)
        Me.ZoomBar.Maximum = 13
        Me.ZoomBar.Minimum = 2
        Me.ZoomBar.Name = "ZoomBar"
        Me.ZoomBar.Size = New System.Drawing.Size(175, 22)
        Me.ZoomBar.TabIndex = 0
        Me.ZoomBar.TickFrequency = 0
        Me.ZoomBar.TickStyle = System.Windows.Forms.TickStyle.None
        Me.ZoomBar.Value = 2
        '
        'Button4
        '
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button4.Location = New System.Drawing.Point(130, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(90, 20)
        Me.Button4.TabIndex = 9
        Me.Button4.Text = "Software-Info"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button5.Location = New System.Drawing.Point(12, 9)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 20)
        Me.Button5.TabIndex = 10
        Me.Button5.Text = "Programm beenden"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ProgInfo
        '
        Me.ProgInfo.Controls.Add(Me.GroupBox4)
        Me.ProgInfo.Location = New System.Drawing.Point(242, 9)
        Me.ProgInfo.Name = "ProgInfo"
        Me.ProgInfo.Size = New System.Drawing.Size(480, 480)
        Me.ProgInfo.TabIndex = 11
        Me.ProgInfo.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button6)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.TextBox3)
        Me.GroupBox4.Controls.Add(Me.TextBox2)
        Me.GroupBox4.Controls.Add(Me.TextBox1)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(474, 469)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = " Software-Info "
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Navy
        Me.TextBox1.Location = New System.Drawing.Point(6, 27)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(462, 73)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "Dieses Programm ist Freeware." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Das Kopieren und die Weiterv" & _
            "erbreitung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ist zu nicht kommerziellen Zwecken uneingeschränkt erlaubt."
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Red
        Me.TextBox2.Location = New System.Drawing.Point(6, 199)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(462, 73)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "Die Benutzung erfolgt auf eigene Gefahr!!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Für" & _
            " eventuell auftretende Schäden oder Datenverlust übernimmt der Author keinerlei " & _
            "Haftung."
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Verdana", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Navy
        Me.TextBox3.Location = New System.Drawing.Point(6, 294)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(462, 113)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(c)2011 by Max Mustermann / DL0ABC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "eMail:" & _
            " dl0abc@radiotools.example" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Page:  http://ww" & _
            "w.radiotools.example"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(6, 120)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(462, 73)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = resources.GetString("TextBox4.Text")
        '
        'Button6
        '
        Me.Button6.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Location = New System.Drawing.Point(188, 429)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(90, 20)
        Me.Button6.TabIndex = 10
        Me.Button6.Text = "Schließen"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(734, 541)
        Me.Controls.Add(Me.ProgInfo)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Karte)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.Text = "LocatorBerechnung 2.0"
        CType(Me.Karte, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.WinkelPix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.ZoomBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgInfo.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Karte As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents loca2 As System.Windows.Forms.TextBox
    Friend WithEvents loca1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents RichtungTXT As System.Windows.Forms.TextBox
    Friend WithEvents EntfernungTXT As System.Windows.Forms.TextBox
    Friend WithEvents WinkelPix As System.Windows.Forms.PictureBox
    Friend WithEvents RichtungListe As System.Windows.Forms.ImageList
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents LocSave1 As System.Windows.Forms.CheckBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents ZoomBar As System.Windows.Forms.TrackBar
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents ProgInfo As System.Windows.Forms.Panel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button6 As System.Windows.Forms.Button

End Class
