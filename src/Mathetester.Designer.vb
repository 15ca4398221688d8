<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mathetester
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mathetester))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.gbRechenarten = New System.Windows.Forms.GroupBox()
        Me.cbNegativ = New System.Windows.Forms.CheckBox()
        Me.cbD = New System.Windows.Forms.CheckBox()
        Me.cbM = New System.Windows.Forms.CheckBox()
        Me.cbS = New System.Windows.Forms.CheckBox()
        Me.cbA = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbSchwirigkeit = New System.Windows.Forms.GroupBox()
        Me.rbE = New System.Windows.Forms.RadioButton()
        Me.rbM = New System.Windows.Forms.RadioButton()
        Me.rbS = New System.Windows.Forms.RadioButton()
        Me.rbL = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblRichtig = New System.Windows.Forms.Label()
        Me.gbAufgabenanzahl = New System.Windows.Forms.GroupBox()
        Me.rb30 = New System.Windows.Forms.RadioButton()
        Me.rb20 = New System.Windows.Forms.RadioButton()
        Me.rb10 = New System.Windows.Forms.RadioButton()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblZahl1 = New System.Windows.Forms.Label()
        Me.lblZahl2 = New System.Windows.Forms.Label()
        Me.lblRechenzeichen = New System.Windows.Forms.Label()
        Me.lblIst = New System.Windows.Forms.Label()
        Me.tbErgebnis = New System.Windows.Forms.TextBox()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.lblZeit = New System.Windows.Forms.Label()
        Me.lblÜbers2 = New System.Windows.Forms.Label()
        Me.lblÜbers1 = New System.Windows.Forms.Label()
        Me.lblAufgabenzähler = New System.Windows.Forms.Label()
        Me.tLaufzeit = New System.Windows.Forms.Timer(Me.components)
        Me.lblFalsch = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.tErgebniszeigen = New System.Windows.Forms.Timer(Me.components)
        Me.flb1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOptionen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNeuerSpieler = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBeste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBestenliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.tBeschiss = New System.Windows.Forms.Timer(Me.components)
        Me.lbls = New System.Windows.Forms.Label()
        Me.gbRechenarten.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSchwirigkeit.SuspendLayout()
        Me.gbAufgabenanzahl.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "button_cancel.png")
        Me.ImageList1.Images.SetKeyName(1, "button_ok.png")
        '
        'gbRechenarten
        '
        Me.gbRechenarten.Controls.Add(Me.cbNegativ)
        Me.gbRechenarten.Controls.Add(Me.cbD)
        Me.gbRechenarten.Controls.Add(Me.cbM)
        Me.gbRechenarten.Controls.Add(Me.cbS)
        Me.gbRechenarten.Controls.Add(Me.cbA)
        Me.gbRechenarten.Controls.Add(Me.Label4)
        Me.gbRechenarten.Controls.Add(Me.Label3)
        Me.gbRechenarten.Controls.Add(Me.Label2)
        Me.gbRechenarten.Controls.Add(Me.Label1)
        Me.gbRechenarten.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbRechenarten.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbRechenarten.Location = New System.Drawing.Point(12, 25)
        Me.gbRechenarten.Name = "gbRechenarten"
        Me.gbRechenarten.Size = New System.Drawing.Size(200, 194)
        Me.gbRechenarten.TabIndex = 12
        Me.gbRechenarten.TabStop = False
        Me.gbRechenarten.Text = "Rechenarten"
        '
        'cbNegativ
        '
        Me.cbNegativ.AutoSize = True
        Me.cbNegativ.Enabled = False
        Me.cbNegativ.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbNegativ.ForeColor = System.Drawing.Color.Blue
        Me.cbNegativ.Location = New System.Drawing.Point(42, 113)
        Me.cbNegativ.Name = "cbNegativ"
        Me.cbNegativ.Size = New System.Drawing.Size(151, 20)
        Me.cbNegativ.TabIndex = 25
        Me.cbNegativ.Text = "kein negatives Ergebnis"
        Me.cbNegativ.UseVisualStyleBackColor = True
        '
        'cbD
        '
        Me.cbD.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbD.ImageIndex = 0
        Me.cbD.ImageList = Me.ImageList1
        Me.cbD.Location = New System.Drawing.Point(6, 165)
        Me.cbD.Name = "cbD"
        Me.cbD.Size = New System.Drawing.Size(27, 27)
        Me.cbD.TabIndex = 26
        Me.cbD.UseVisualStyleBackColor = True
        '
        'cbM
        '
        Me.cbM.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbM.ImageIndex = 0
        Me.cbM.ImageList = Me.ImageList1
        Me.cbM.Location = New System.Drawing.Point(6, 132)
        Me.cbM.Name = "cbM"
        Me.cbM.Size = New System.Drawing.Size(27, 27)
        Me.cbM.TabIndex = 26
        Me.cbM.UseVisualStyleBackColor = True
        '
        'cbS
        '
        Me.cbS.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbS.ImageIndex = 0
        Me.cbS.ImageList = Me.ImageList1
        Me.cbS.Location = New System.Drawing.Point(6, 83)
        Me.cbS.Name = "cbS"
        Me.cbS.Size = New System.Drawing.Size(27, 27)
        Me.cbS.TabIndex = 25
        Me.cbS.UseVisualStyleBackColor = True
        '
        'cbA
        '
        Me.cbA.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbA.Checked = True
        Me.cbA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbA.ImageIndex = 1
        Me.cbA.ImageList = Me.ImageList1
        Me.cbA.Location = New System.Drawing.Point(6, 50)
        Me.cbA.Name = "cbA"
        Me.cbA.Size = New System.Drawing.Size(27, 27)
        Me.cbA.TabIndex = 24
        Me.cbA.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(37, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 27)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Division"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(37, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 27)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Multiplikation"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(37, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 27)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Subtraktion"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(37, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 27)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Addition"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 29)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1223, 520)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'gbSchwirigkeit
        '
        Me.gbSchwirigkeit.Controls.Add(Me.rbE)
        Me.gbSchwirigkeit.Controls.Add(Me.rbM)
        Me.gbSchwirigkeit.Controls.Add(Me.rbS)
        Me.gbSchwirigkeit.Controls.Add(Me.rbL)
        Me.gbSchwirigkeit.Controls.Add(Me.Label5)
        Me.gbSchwirigkeit.Controls.Add(Me.Label6)
        Me.gbSchwirigkeit.Controls.Add(Me.Label7)
        Me.gbSchwirigkeit.Controls.Add(Me.Label8)
        Me.gbSchwirigkeit.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSchwirigkeit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbSchwirigkeit.Location = New System.Drawing.Point(12, 219)
        Me.gbSchwirigkeit.Name = "gbSchwirigkeit"
        Me.gbSchwirigkeit.Size = New System.Drawing.Size(200, 178)
        Me.gbSchwirigkeit.TabIndex = 13
        Me.gbSchwirigkeit.TabStop = False
        Me.gbSchwirigkeit.Text = "Level"
        '
        'rbE
        '
        Me.rbE.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbE.ImageIndex = 0
        Me.rbE.ImageList = Me.ImageList1
        Me.rbE.Location = New System.Drawing.Point(6, 149)
        Me.rbE.Name = "rbE"
        Me.rbE.Size = New System.Drawing.Size(27, 27)
        Me.rbE.TabIndex = 27
        Me.rbE.UseVisualStyleBackColor = True
        '
        'rbM
        '
        Me.rbM.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbM.ImageIndex = 0
        Me.rbM.ImageList = Me.ImageList1
        Me.rbM.Location = New System.Drawing.Point(6, 83)
        Me.rbM.Name = "rbM"
        Me.rbM.Size = New System.Drawing.Size(27, 27)
        Me.rbM.TabIndex = 25
        Me.rbM.UseVisualStyleBackColor = True
        '
        'rbS
        '
        Me.rbS.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbS.ImageIndex = 0
        Me.rbS.ImageList = Me.ImageList1
        Me.rbS.Location = New System.Drawing.Point(6, 116)
        Me.rbS.Name = "rbS"
        Me.rbS.Size = New System.Drawing.Size(27, 27)
        Me.rbS.TabIndex = 26
        Me.rbS.UseVisualStyleBackColor = True
        '
        'rbL
        '
        Me.rbL.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbL.Checked = True
        Me.rbL.ImageIndex = 1
        Me.rbL.ImageList = Me.ImageList1
        Me.rbL.Location = New System.Drawing.Point(6, 50)
        Me.rbL.Name = "rbL"
        Me.rbL.Size = New System.Drawing.Size(27, 27)
        Me.rbL.TabIndex = 25
        Me.rbL.TabStop = True
        Me.rbL.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(37, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 27)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Extrem"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(37, 116)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 27)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Schwer"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(37, 83)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 27)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Mittel"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(37, 50)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 27)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Leicht"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRichtig
        '
        Me.lblRichtig.BackColor = System.Drawing.Color.Red
        Me.lblRichtig.Font = New System.Drawing.Font("Comic Sans MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRichtig.ForeColor = System.Drawing.Color.Lime
        Me.lblRichtig.Location = New System.Drawing.Point(0, 295)
        Me.lblRichtig.Name = "lblRichtig"
        Me.lblRichtig.Size = New System.Drawing.Size(437, 72)
        Me.lblRichtig.TabIndex = 25
        Me.lblRichtig.Text = "lblRichtig"
        Me.lblRichtig.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRichtig.Visible = False
        '
        'gbAufgabenanzahl
        '
        Me.gbAufgabenanzahl.Controls.Add(Me.rb30)
        Me.gbAufgabenanzahl.Controls.Add(Me.rb20)
        Me.gbAufgabenanzahl.Controls.Add(Me.rb10)
        Me.gbAufgabenanzahl.Controls.Add(Me.Label10)
        Me.gbAufgabenanzahl.Controls.Add(Me.Label11)
        Me.gbAufgabenanzahl.Controls.Add(Me.Label12)
        Me.gbAufgabenanzahl.Font = New System.Drawing.Font("Comic Sans MS", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAufgabenanzahl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.gbAufgabenanzahl.Location = New System.Drawing.Point(12, 397)
        Me.gbAufgabenanzahl.Name = "gbAufgabenanzahl"
        Me.gbAufgabenanzahl.Size = New System.Drawing.Size(200, 147)
        Me.gbAufgabenanzahl.TabIndex = 14
        Me.gbAufgabenanzahl.TabStop = False
        Me.gbAufgabenanzahl.Text = "Aufgaben"
        '
        'rb30
        '
        Me.rb30.Appearance = System.Windows.Forms.Appearance.Button
        Me.rb30.ImageIndex = 0
        Me.rb30.ImageList = Me.ImageList1
        Me.rb30.Location = New System.Drawing.Point(6, 116)
        Me.rb30.Name = "rb30"
        Me.rb30.Size = New System.Drawing.Size(27, 27)
        Me.rb30.TabIndex = 25
        Me.rb30.UseVisualStyleBackColor = True
        '
        'rb20
        '
        Me.rb20.Appearance = System.Windows.Forms.Appearance.Button
        Me.rb20.ImageIndex = 0
        Me.rb20.ImageList = Me.ImageList1
        Me.rb20.Location = New System.Drawing.Point(6, 83)
        Me.rb20.Name = "rb20"
        Me.rb20.Size = New System.Drawing.Size(27, 27)
        Me.rb20.TabIndex = 25
        Me.rb20.UseVisualStyleBackColor = True
        '
        'rb10
        '
        Me.rb10.Appearance = System.Windows.Forms.Appearance.Button
        Me.rb10.Checked = True
        Me.rb10.ImageIndex = 1
        Me.rb10.ImageList = Me.ImageList1
        Me.rb10.Location = New System.Drawing.Point(6, 50)
        Me.rb10.Name = "rb10"
        Me.rb10.Size = New System.Drawing.Size(27, 27)
        Me.rb10.TabIndex = 25
        Me.rb10.TabStop = True
        Me.rb10.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(37, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 27)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "30"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(37, 83)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 27)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "20"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(37, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 27)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "10"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZahl1
        '
        Me.lblZahl1.BackColor = System.Drawing.Color.White
        Me.lblZahl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZahl1.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZahl1.ForeColor = System.Drawing.Color.Blue
        Me.lblZahl1.Location = New System.Drawing.Point(226, 43)
        Me.lblZahl1.Name = "lblZahl1"
        Me.lblZahl1.Size = New System.Drawing.Size(236, 134)
        Me.lblZahl1.TabIndex = 15
        Me.lblZahl1.Text = "???"
        Me.lblZahl1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZahl2
        '
        Me.lblZahl2.BackColor = System.Drawing.Color.White
        Me.lblZahl2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZahl2.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZahl2.ForeColor = System.Drawing.Color.Blue
        Me.lblZahl2.Location = New System.Drawing.Point(548, 43)
        Me.lblZahl2.Name = "lblZahl2"
        Me.lblZahl2.Size = New System.Drawing.Size(236, 134)
        Me.lblZahl2.TabIndex = 16
        Me.lblZahl2.Text = "???"
        Me.lblZahl2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRechenzeichen
        '
        Me.lblRechenzeichen.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRechenzeichen.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRechenzeichen.ForeColor = System.Drawing.Color.Blue
        Me.lblRechenzeichen.Location = New System.Drawing.Point(465, 43)
        Me.lblRechenzeichen.Name = "lblRechenzeichen"
        Me.lblRechenzeichen.Size = New System.Drawing.Size(81, 134)
        Me.lblRechenzeichen.TabIndex = 17
        Me.lblRechenzeichen.Text = "?"
        Me.lblRechenzeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIst
        '
        Me.lblIst.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblIst.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIst.ForeColor = System.Drawing.Color.Blue
        Me.lblIst.Location = New System.Drawing.Point(788, 42)
        Me.lblIst.Name = "lblIst"
        Me.lblIst.Size = New System.Drawing.Size(81, 134)
        Me.lblIst.TabIndex = 18
        Me.lblIst.Text = "="
        Me.lblIst.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbErgebnis
        '
        Me.tbErgebnis.Enabled = False
        Me.tbErgebnis.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbErgebnis.ForeColor = System.Drawing.Color.Blue
        Me.tbErgebnis.Location = New System.Drawing.Point(870, 43)
        Me.tbErgebnis.MaxLength = 5
        Me.tbErgebnis.Multiline = True
        Me.tbErgebnis.Name = "tbErgebnis"
        Me.tbErgebnis.Size = New System.Drawing.Size(354, 134)
        Me.tbErgebnis.TabIndex = 19
        Me.tbErgebnis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Comic Sans MS", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.ForeColor = System.Drawing.Color.Blue
        Me.btnStart.Location = New System.Drawing.Point(226, 220)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(557, 113)
        Me.btnStart.TabIndex = 20
        Me.btnStart.Text = "Prüfung Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'lblZeit
        '
        Me.lblZeit.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblZeit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZeit.Font = New System.Drawing.Font("Comic Sans MS", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZeit.ForeColor = System.Drawing.Color.Blue
        Me.lblZeit.Location = New System.Drawing.Point(870, 220)
        Me.lblZeit.Name = "lblZeit"
        Me.lblZeit.Size = New System.Drawing.Size(354, 113)
        Me.lblZeit.TabIndex = 21
        Me.lblZeit.Text = "0"
        Me.lblZeit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblÜbers2
        '
        Me.lblÜbers2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblÜbers2.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblÜbers2.ForeColor = System.Drawing.Color.Blue
        Me.lblÜbers2.Location = New System.Drawing.Point(218, 397)
        Me.lblÜbers2.Name = "lblÜbers2"
        Me.lblÜbers2.Size = New System.Drawing.Size(998, 141)
        Me.lblÜbers2.TabIndex = 22
        Me.lblÜbers2.Text = "Matheplage"
        Me.lblÜbers2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblÜbers1
        '
        Me.lblÜbers1.BackColor = System.Drawing.Color.Transparent
        Me.lblÜbers1.Font = New System.Drawing.Font("Comic Sans MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblÜbers1.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblÜbers1.Location = New System.Drawing.Point(226, 336)
        Me.lblÜbers1.Name = "lblÜbers1"
        Me.lblÜbers1.Size = New System.Drawing.Size(998, 72)
        Me.lblÜbers1.TabIndex = 23
        Me.lblÜbers1.Text = "Willkommen zur großen"
        Me.lblÜbers1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAufgabenzähler
        '
        Me.lblAufgabenzähler.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblAufgabenzähler.Font = New System.Drawing.Font("Comic Sans MS", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAufgabenzähler.ForeColor = System.Drawing.Color.Blue
        Me.lblAufgabenzähler.Location = New System.Drawing.Point(226, 367)
        Me.lblAufgabenzähler.Name = "lblAufgabenzähler"
        Me.lblAufgabenzähler.Size = New System.Drawing.Size(998, 141)
        Me.lblAufgabenzähler.TabIndex = 24
        Me.lblAufgabenzähler.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAufgabenzähler.Visible = False
        '
        'tLaufzeit
        '
        Me.tLaufzeit.Interval = 10
        '
        'lblFalsch
        '
        Me.lblFalsch.BackColor = System.Drawing.Color.Red
        Me.lblFalsch.Font = New System.Drawing.Font("Comic Sans MS", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFalsch.ForeColor = System.Drawing.Color.Yellow
        Me.lblFalsch.Location = New System.Drawing.Point(789, 292)
        Me.lblFalsch.Name = "lblFalsch"
        Me.lblFalsch.Size = New System.Drawing.Size(438, 72)
        Me.lblFalsch.TabIndex = 26
        Me.lblFalsch.Text = "lblFalsch"
        Me.lblFalsch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFalsch.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(715, 397)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(100, 66)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 28
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'tErgebniszeigen
        '
        Me.tErgebniszeigen.Interval = 2500
        '
        'flb1
        '
        Me.flb1.FormattingEnabled = True
        Me.flb1.Location = New System.Drawing.Point(238, 492)
        Me.flb1.Name = "flb1"
        Me.flb1.Pattern = "*.*"
        Me.flb1.Size = New System.Drawing.Size(61, 43)
        Me.flb1.TabIndex = 29
        Me.flb1.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEnde, Me.mnuOpt, Me.mnuNeuerSpieler, Me.mnuBeste})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1230, 27)
        Me.MenuStrip1.TabIndex = 30
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuEnde
        '
        Me.mnuEnde.Name = "mnuEnde"
        Me.mnuEnde.Size = New System.Drawing.Size(51, 23)
        Me.mnuEnde.Text = "Ende"
        '
        'mnuOpt
        '
        Me.mnuOpt.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOptionen})
        Me.mnuOpt.Name = "mnuOpt"
        Me.mnuOpt.Size = New System.Drawing.Size(76, 23)
        Me.mnuOpt.Text = "Optionen"
        '
        'mnuOptionen
        '
        Me.mnuOptionen.Name = "mnuOptionen"
        Me.mnuOptionen.Size = New System.Drawing.Size(152, 24)
        Me.mnuOptionen.Text = "bearbeiten"
        '
        'mnuNeuerSpieler
        '
        Me.mnuNeuerSpieler.Name = "mnuNeuerSpieler"
        Me.mnuNeuerSpieler.Size = New System.Drawing.Size(109, 23)
        Me.mnuNeuerSpieler.Text = "Neuer Spieler"
        '
        'mnuBeste
        '
        Me.mnuBeste.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBestenliste})
        Me.mnuBeste.Name = "mnuBeste"
        Me.mnuBeste.Size = New System.Drawing.Size(96, 23)
        Me.mnuBeste.Text = "Bestenlisten"
        '
        'mnuBestenliste
        '
        Me.mnuBestenliste.Name = "mnuBestenliste"
        Me.mnuBestenliste.Size = New System.Drawing.Size(138, 24)
        Me.mnuBestenliste.Text = "anzeigen"
        '
        'lbls
        '
        Me.lbls.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbls.Font = New System.Drawing.Font("Comic Sans MS", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbls.ForeColor = System.Drawing.Color.Blue
        Me.lbls.Location = New System.Drawing.Point(1135, 233)
        Me.lbls.Name = "lbls"
        Me.lbls.Size = New System.Drawing.Size(81, 82)
        Me.lbls.TabIndex = 31
        Me.lbls.Text = "s"
        Me.lbls.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Mathetester
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1230, 546)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.lbls)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblRichtig)
        Me.Controls.Add(Me.flb1)
        Me.Controls.Add(Me.lblÜbers1)
        Me.Controls.Add(Me.lblÜbers2)
        Me.Controls.Add(Me.lblZeit)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.tbErgebnis)
        Me.Controls.Add(Me.lblIst)
        Me.Controls.Add(Me.lblRechenzeichen)
        Me.Controls.Add(Me.lblZahl2)
        Me.Controls.Add(Me.lblZahl1)
        Me.Controls.Add(Me.gbAufgabenanzahl)
        Me.Controls.Add(Me.gbSchwirigkeit)
        Me.Controls.Add(Me.gbRechenarten)
        Me.Controls.Add(Me.lblFalsch)
        Me.Controls.Add(Me.lblAufgabenzähler)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Mathetester"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mathetester   ©GarlaTo"
        Me.gbRechenarten.ResumeLayout(False)
        Me.gbRechenarten.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSchwirigkeit.ResumeLayout(False)
        Me.gbAufgabenanzahl.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents gbRechenarten As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents gbSchwirigkeit As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents gbAufgabenanzahl As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblZahl1 As System.Windows.Forms.Label
    Friend WithEvents lblZahl2 As System.Windows.Forms.Label
    Friend WithEvents lblRechenzeichen As System.Windows.Forms.Label
    Friend WithEvents lblIst As System.Windows.Forms.Label
    Friend WithEvents tbErgebnis As System.Windows.Forms.TextBox
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents lblZeit As System.Windows.Forms.Label
    Friend WithEvents lblÜbers2 As System.Windows.Forms.Label
    Friend WithEvents lblÜbers1 As System.Windows.Forms.Label
    Friend WithEvents rbE As System.Windows.Forms.RadioButton
    Friend WithEvents rbM As System.Windows.Forms.RadioButton
    Friend WithEvents rbS As System.Windows.Forms.RadioButton
    Friend WithEvents rbL As System.Windows.Forms.RadioButton
    Friend WithEvents rb30 As System.Windows.Forms.RadioButton
    Friend WithEvents rb20 As System.Windows.Forms.RadioButton
    Friend WithEvents rb10 As System.Windows.Forms.RadioButton
    Friend WithEvents cbA As System.Windows.Forms.CheckBox
    Friend WithEvents cbS As System.Windows.Forms.CheckBox
    Friend WithEvents cbD As System.Windows.Forms.CheckBox
    Friend WithEvents cbM As System.Windows.Forms.CheckBox
    Friend WithEvents lblAufgabenzähler As System.Windows.Forms.Label
    Friend WithEvents cbNegativ As System.Windows.Forms.CheckBox
    Friend WithEvents tLaufzeit As System.Windows.Forms.Timer
    Friend WithEvents lblRichtig As System.Windows.Forms.Label
    Friend WithEvents lblFalsch As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents tErgebniszeigen As System.Windows.Forms.Timer
    Friend WithEvents flb1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuEnde As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpt As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOptionen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNeuerSpieler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBeste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBestenliste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tBeschiss As System.Windows.Forms.Timer
    Friend WithEvents lbls As System.Windows.Forms.Label

End Class
