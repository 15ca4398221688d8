<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Optionen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Optionen))
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.btnIZurück = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.btnEAZurueck = New System.Windows.Forms.Button
        Me.btn_DB_importieren = New System.Windows.Forms.Button
        Me.btn_Log_speichern = New System.Windows.Forms.Button
        Me.btn_DB_exportieren = New System.Windows.Forms.Button
        Me.btn_Log_öffnen = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btn_Zurück_PW = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.btn_Abbruch_PW = New System.Windows.Forms.Button
        Me.btn_OK_PW = New System.Windows.Forms.Button
        Me.tb_Passwortwiederholung = New System.Windows.Forms.TextBox
        Me.tb_neues_Passwort = New System.Windows.Forms.TextBox
        Me.tb_altes_Passwort = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.btnDatenbanklöschen = New System.Windows.Forms.Button
        Me.btnOZurück = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.rb_ohne_Zeitanzeige = New System.Windows.Forms.RadioButton
        Me.rb_Mit_Zeitanzeige = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.rb_ohne_Sound = New System.Windows.Forms.RadioButton
        Me.rb_Mit_Sound = New System.Windows.Forms.RadioButton
        Me.tcOptionen = New System.Windows.Forms.TabControl
        Me.btn_Update = New System.Windows.Forms.Button
        Me.TabPage4.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btn_Update)
        Me.TabPage4.Controls.Add(Me.PictureBox3)
        Me.TabPage4.Controls.Add(Me.btnIZurück)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(332, 238)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Info"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(243, 60)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(68, 71)
        Me.PictureBox3.TabIndex = 62
        Me.PictureBox3.TabStop = False
        '
        'btnIZurück
        '
        Me.btnIZurück.Image = CType(resources.GetObject("btnIZurück.Image"), System.Drawing.Image)
        Me.btnIZurück.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnIZurück.Location = New System.Drawing.Point(221, 199)
        Me.btnIZurück.Name = "btnIZurück"
        Me.btnIZurück.Size = New System.Drawing.Size(101, 30)
        Me.btnIZurück.TabIndex = 61
        Me.btnIZurück.Text = "Zurück"
        Me.btnIZurück.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label12)
        Me.GroupBox10.Controls.Add(Me.Label13)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 159)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(200, 70)
        Me.GroupBox10.TabIndex = 60
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Über"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 40)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Label12"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 19)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 13)
        Me.Label13.TabIndex = 53
        Me.Label13.Text = "Label13"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 60)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(200, 90)
        Me.GroupBox9.TabIndex = 59
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Infos"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 55)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 13)
        Me.Label17.TabIndex = 57
        Me.Label17.Text = "Benutzername"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 19)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "Rechnername"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 34)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 13)
        Me.Label14.TabIndex = 54
        Me.Label14.Text = "Label14"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 55
        Me.Label15.Text = "Label15"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(200, 48)
        Me.GroupBox7.TabIndex = 58
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Logdateigrösse"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(92, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "kByte"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(11, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Label7"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnEAZurueck)
        Me.TabPage3.Controls.Add(Me.btn_DB_importieren)
        Me.TabPage3.Controls.Add(Me.btn_Log_speichern)
        Me.TabPage3.Controls.Add(Me.btn_DB_exportieren)
        Me.TabPage3.Controls.Add(Me.btn_Log_öffnen)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(332, 238)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ein-Ausgabe"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnEAZurueck
        '
        Me.btnEAZurueck.Image = CType(resources.GetObject("btnEAZurueck.Image"), System.Drawing.Image)
        Me.btnEAZurueck.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnEAZurueck.Location = New System.Drawing.Point(6, 199)
        Me.btnEAZurueck.Name = "btnEAZurueck"
        Me.btnEAZurueck.Size = New System.Drawing.Size(320, 30)
        Me.btnEAZurueck.TabIndex = 47
        Me.btnEAZurueck.Text = "Zurück"
        Me.btnEAZurueck.UseVisualStyleBackColor = True
        '
        'btn_DB_importieren
        '
        Me.btn_DB_importieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DB_importieren.Image = CType(resources.GetObject("btn_DB_importieren.Image"), System.Drawing.Image)
        Me.btn_DB_importieren.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_DB_importieren.Location = New System.Drawing.Point(6, 145)
        Me.btn_DB_importieren.Name = "btn_DB_importieren"
        Me.btn_DB_importieren.Size = New System.Drawing.Size(320, 37)
        Me.btn_DB_importieren.TabIndex = 46
        Me.btn_DB_importieren.Text = "Datenbank importieren"
        Me.btn_DB_importieren.UseVisualStyleBackColor = True
        '
        'btn_Log_speichern
        '
        Me.btn_Log_speichern.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Log_speichern.Image = CType(resources.GetObject("btn_Log_speichern.Image"), System.Drawing.Image)
        Me.btn_Log_speichern.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Log_speichern.Location = New System.Drawing.Point(6, 57)
        Me.btn_Log_speichern.Name = "btn_Log_speichern"
        Me.btn_Log_speichern.Size = New System.Drawing.Size(320, 37)
        Me.btn_Log_speichern.TabIndex = 45
        Me.btn_Log_speichern.Text = "Logdatei speichern unter"
        Me.btn_Log_speichern.UseVisualStyleBackColor = True
        '
        'btn_DB_exportieren
        '
        Me.btn_DB_exportieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_DB_exportieren.Image = CType(resources.GetObject("btn_DB_exportieren.Image"), System.Drawing.Image)
        Me.btn_DB_exportieren.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_DB_exportieren.Location = New System.Drawing.Point(6, 101)
        Me.btn_DB_exportieren.Name = "btn_DB_exportieren"
        Me.btn_DB_exportieren.Size = New System.Drawing.Size(320, 37)
        Me.btn_DB_exportieren.TabIndex = 44
        Me.btn_DB_exportieren.Text = "Datenbank exportieren"
        Me.btn_DB_exportieren.UseVisualStyleBackColor = True
        '
        'btn_Log_öffnen
        '
        Me.btn_Log_öffnen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Log_öffnen.Image = CType(resources.GetObject("btn_Log_öffnen.Image"), System.Drawing.Image)
        Me.btn_Log_öffnen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Log_öffnen.Location = New System.Drawing.Point(6, 13)
        Me.btn_Log_öffnen.Name = "btn_Log_öffnen"
        Me.btn_Log_öffnen.Size = New System.Drawing.Size(320, 37)
        Me.btn_Log_öffnen.TabIndex = 43
        Me.btn_Log_öffnen.Text = "Logdatei einsehen"
        Me.btn_Log_öffnen.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btn_Zurück_PW)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(332, 238)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Paswort"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btn_Zurück_PW
        '
        Me.btn_Zurück_PW.Image = CType(resources.GetObject("btn_Zurück_PW.Image"), System.Drawing.Image)
        Me.btn_Zurück_PW.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Zurück_PW.Location = New System.Drawing.Point(22, 200)
        Me.btn_Zurück_PW.Name = "btn_Zurück_PW"
        Me.btn_Zurück_PW.Size = New System.Drawing.Size(295, 30)
        Me.btn_Zurück_PW.TabIndex = 16
        Me.btn_Zurück_PW.Text = "Zurück"
        Me.btn_Zurück_PW.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btn_Abbruch_PW)
        Me.GroupBox6.Controls.Add(Me.btn_OK_PW)
        Me.GroupBox6.Controls.Add(Me.tb_Passwortwiederholung)
        Me.GroupBox6.Controls.Add(Me.tb_neues_Passwort)
        Me.GroupBox6.Controls.Add(Me.tb_altes_Passwort)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(16, 9)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(301, 185)
        Me.GroupBox6.TabIndex = 17
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Eingabe"
        '
        'btn_Abbruch_PW
        '
        Me.btn_Abbruch_PW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_Abbruch_PW.Image = CType(resources.GetObject("btn_Abbruch_PW.Image"), System.Drawing.Image)
        Me.btn_Abbruch_PW.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_Abbruch_PW.Location = New System.Drawing.Point(6, 147)
        Me.btn_Abbruch_PW.Name = "btn_Abbruch_PW"
        Me.btn_Abbruch_PW.Size = New System.Drawing.Size(111, 27)
        Me.btn_Abbruch_PW.TabIndex = 16
        Me.btn_Abbruch_PW.Text = "Abbruch"
        Me.btn_Abbruch_PW.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn_Abbruch_PW.UseVisualStyleBackColor = True
        '
        'btn_OK_PW
        '
        Me.btn_OK_PW.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_OK_PW.Image = CType(resources.GetObject("btn_OK_PW.Image"), System.Drawing.Image)
        Me.btn_OK_PW.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btn_OK_PW.Location = New System.Drawing.Point(174, 147)
        Me.btn_OK_PW.Name = "btn_OK_PW"
        Me.btn_OK_PW.Size = New System.Drawing.Size(105, 27)
        Me.btn_OK_PW.TabIndex = 15
        Me.btn_OK_PW.Text = "OK"
        Me.btn_OK_PW.UseVisualStyleBackColor = True
        '
        'tb_Passwortwiederholung
        '
        Me.tb_Passwortwiederholung.Location = New System.Drawing.Point(6, 121)
        Me.tb_Passwortwiederholung.Name = "tb_Passwortwiederholung"
        Me.tb_Passwortwiederholung.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_Passwortwiederholung.Size = New System.Drawing.Size(273, 22)
        Me.tb_Passwortwiederholung.TabIndex = 14
        '
        'tb_neues_Passwort
        '
        Me.tb_neues_Passwort.Location = New System.Drawing.Point(6, 80)
        Me.tb_neues_Passwort.Name = "tb_neues_Passwort"
        Me.tb_neues_Passwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_neues_Passwort.Size = New System.Drawing.Size(273, 22)
        Me.tb_neues_Passwort.TabIndex = 13
        '
        'tb_altes_Passwort
        '
        Me.tb_altes_Passwort.Location = New System.Drawing.Point(6, 38)
        Me.tb_altes_Passwort.Name = "tb_altes_Passwort"
        Me.tb_altes_Passwort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tb_altes_Passwort.Size = New System.Drawing.Size(273, 22)
        Me.tb_altes_Passwort.TabIndex = 12
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(6, 105)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(273, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Wiederholung neues Passwort"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(276, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "neues Passwort"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(276, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "altes Passwort"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.btnDatenbanklöschen)
        Me.TabPage1.Controls.Add(Me.btnOZurück)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(332, 238)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Optionen"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'btnDatenbanklöschen
        '
        Me.btnDatenbanklöschen.Enabled = False
        Me.btnDatenbanklöschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDatenbanklöschen.Image = CType(resources.GetObject("btnDatenbanklöschen.Image"), System.Drawing.Image)
        Me.btnDatenbanklöschen.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDatenbanklöschen.Location = New System.Drawing.Point(38, 158)
        Me.btnDatenbanklöschen.Name = "btnDatenbanklöschen"
        Me.btnDatenbanklöschen.Size = New System.Drawing.Size(258, 38)
        Me.btnDatenbanklöschen.TabIndex = 37
        Me.btnDatenbanklöschen.Text = "Datenbank löschen"
        Me.btnDatenbanklöschen.UseVisualStyleBackColor = True
        '
        'btnOZurück
        '
        Me.btnOZurück.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOZurück.Image = CType(resources.GetObject("btnOZurück.Image"), System.Drawing.Image)
        Me.btnOZurück.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOZurück.Location = New System.Drawing.Point(21, 202)
        Me.btnOZurück.Name = "btnOZurück"
        Me.btnOZurück.Size = New System.Drawing.Size(295, 30)
        Me.btnOZurück.TabIndex = 36
        Me.btnOZurück.Text = "Zurück"
        Me.btnOZurück.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.PictureBox2)
        Me.GroupBox1.Controls.Add(Me.rb_ohne_Zeitanzeige)
        Me.GroupBox1.Controls.Add(Me.rb_Mit_Zeitanzeige)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(38, 82)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(258, 70)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Zeitanzeige"
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(191, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'rb_ohne_Zeitanzeige
        '
        Me.rb_ohne_Zeitanzeige.AutoSize = True
        Me.rb_ohne_Zeitanzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_ohne_Zeitanzeige.Location = New System.Drawing.Point(15, 42)
        Me.rb_ohne_Zeitanzeige.Name = "rb_ohne_Zeitanzeige"
        Me.rb_ohne_Zeitanzeige.Size = New System.Drawing.Size(131, 20)
        Me.rb_ohne_Zeitanzeige.TabIndex = 1
        Me.rb_ohne_Zeitanzeige.Text = "Ohne Zeitanzeige"
        Me.rb_ohne_Zeitanzeige.UseVisualStyleBackColor = True
        '
        'rb_Mit_Zeitanzeige
        '
        Me.rb_Mit_Zeitanzeige.AutoSize = True
        Me.rb_Mit_Zeitanzeige.Checked = True
        Me.rb_Mit_Zeitanzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_Mit_Zeitanzeige.Location = New System.Drawing.Point(15, 19)
        Me.rb_Mit_Zeitanzeige.Name = "rb_Mit_Zeitanzeige"
        Me.rb_Mit_Zeitanzeige.Size = New System.Drawing.Size(116, 20)
        Me.rb_Mit_Zeitanzeige.TabIndex = 0
        Me.rb_Mit_Zeitanzeige.TabStop = True
        Me.rb_Mit_Zeitanzeige.Text = "Mit Zeitanzeige"
        Me.rb_Mit_Zeitanzeige.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.rb_ohne_Sound)
        Me.GroupBox2.Controls.Add(Me.rb_Mit_Sound)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(38, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(258, 70)
        Me.GroupBox2.TabIndex = 34
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sound"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(191, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'rb_ohne_Sound
        '
        Me.rb_ohne_Sound.AutoSize = True
        Me.rb_ohne_Sound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_ohne_Sound.Location = New System.Drawing.Point(15, 42)
        Me.rb_ohne_Sound.Name = "rb_ohne_Sound"
        Me.rb_ohne_Sound.Size = New System.Drawing.Size(100, 20)
        Me.rb_ohne_Sound.TabIndex = 1
        Me.rb_ohne_Sound.Text = "Ohne Sound"
        Me.rb_ohne_Sound.UseVisualStyleBackColor = True
        '
        'rb_Mit_Sound
        '
        Me.rb_Mit_Sound.AutoSize = True
        Me.rb_Mit_Sound.Checked = True
        Me.rb_Mit_Sound.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rb_Mit_Sound.Location = New System.Drawing.Point(15, 19)
        Me.rb_Mit_Sound.Name = "rb_Mit_Sound"
        Me.rb_Mit_Sound.Size = New System.Drawing.Size(85, 20)
        Me.rb_Mit_Sound.TabIndex = 0
        Me.rb_Mit_Sound.TabStop = True
        Me.rb_Mit_Sound.Text = "Mit Sound"
        Me.rb_Mit_Sound.UseVisualStyleBackColor = True
        '
        'tcOptionen
        '
        Me.tcOptionen.Controls.Add(Me.TabPage1)
        Me.tcOptionen.Controls.Add(Me.TabPage2)
        Me.tcOptionen.Controls.Add(Me.TabPage3)
        Me.tcOptionen.Controls.Add(Me.TabPage4)
        Me.tcOptionen.Location = New System.Drawing.Point(2, 0)
        Me.tcOptionen.Name = "tcOptionen"
        Me.tcOptionen.SelectedIndex = 0
        Me.tcOptionen.Size = New System.Drawing.Size(340, 264)
        Me.tcOptionen.TabIndex = 0
        '
        'btn_Update
        '
        Me.btn_Update.Location = New System.Drawing.Point(221, 159)
        Me.btn_Update.Name = "btn_Update"
        Me.btn_Update.Size = New System.Drawing.Size(101, 32)
        Me.btn_Update.TabIndex = 63
        Me.btn_Update.Text = "Prüfe auf Update"
        Me.btn_Update.UseVisualStyleBackColor = True
        '
        'Optionen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(340, 263)
        Me.Controls.Add(Me.tcOptionen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Optionen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Optionen"
        Me.TabPage4.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcOptionen.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents btnIZurück As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents btnEAZurueck As System.Windows.Forms.Button
    Friend WithEvents btn_DB_importieren As System.Windows.Forms.Button
    Friend WithEvents btn_Log_speichern As System.Windows.Forms.Button
    Friend WithEvents btn_DB_exportieren As System.Windows.Forms.Button
    Friend WithEvents btn_Log_öffnen As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents btn_Zurück_PW As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btn_Abbruch_PW As System.Windows.Forms.Button
    Friend WithEvents btn_OK_PW As System.Windows.Forms.Button
    Friend WithEvents tb_Passwortwiederholung As System.Windows.Forms.TextBox
    Friend WithEvents tb_neues_Passwort As System.Windows.Forms.TextBox
    Friend WithEvents tb_altes_Passwort As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOZurück As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_ohne_Zeitanzeige As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Mit_Zeitanzeige As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rb_ohne_Sound As System.Windows.Forms.RadioButton
    Friend WithEvents rb_Mit_Sound As System.Windows.Forms.RadioButton
    Friend WithEvents tcOptionen As System.Windows.Forms.TabControl
    Friend WithEvents btnDatenbanklöschen As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Update As System.Windows.Forms.Button
End Class
