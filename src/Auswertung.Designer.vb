<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Auswertung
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Auswertung))
        Me.lblProzent = New System.Windows.Forms.Label
        Me.lblZeit = New System.Windows.Forms.Label
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PBPlatz = New System.Windows.Forms.PictureBox
        Me.PBPokal = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.PBGesicht = New System.Windows.Forms.PictureBox
        Me.LVAufgaben = New System.Windows.Forms.ListView
        Me.LVErgebnis = New System.Windows.Forms.ListView
        Me.LVZeit = New System.Windows.Forms.ListView
        Me.DGV = New System.Windows.Forms.DataGridView
        CType(Me.PBPlatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBPokal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PBGesicht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblProzent
        '
        Me.lblProzent.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProzent.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProzent.ForeColor = System.Drawing.Color.Black
        Me.lblProzent.Location = New System.Drawing.Point(360, 87)
        Me.lblProzent.Name = "lblProzent"
        Me.lblProzent.Size = New System.Drawing.Size(117, 27)
        Me.lblProzent.TabIndex = 18
        Me.lblProzent.Text = "Label1"
        Me.lblProzent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblZeit
        '
        Me.lblZeit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblZeit.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZeit.ForeColor = System.Drawing.Color.Black
        Me.lblZeit.Location = New System.Drawing.Point(360, 120)
        Me.lblZeit.Name = "lblZeit"
        Me.lblZeit.Size = New System.Drawing.Size(117, 27)
        Me.lblZeit.TabIndex = 19
        Me.lblZeit.Text = "Label1"
        Me.lblZeit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(247, 413)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(400, 33)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblName
        '
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(244, 56)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(233, 27)
        Me.lblName.TabIndex = 21
        Me.lblName.Text = "Label1"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        Me.Timer1.Interval = 6000
        '
        'PBPlatz
        '
        Me.PBPlatz.Location = New System.Drawing.Point(0, 1)
        Me.PBPlatz.Name = "PBPlatz"
        Me.PBPlatz.Size = New System.Drawing.Size(656, 451)
        Me.PBPlatz.TabIndex = 22
        Me.PBPlatz.TabStop = False
        Me.PBPlatz.Visible = False
        '
        'PBPokal
        '
        Me.PBPokal.Location = New System.Drawing.Point(305, 287)
        Me.PBPokal.Name = "PBPokal"
        Me.PBPokal.Size = New System.Drawing.Size(40, 66)
        Me.PBPokal.TabIndex = 23
        Me.PBPokal.TabStop = False
        Me.PBPokal.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(23, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 19)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Aufgaben"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(121, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 19)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Eingabe"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(179, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 19)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Zeit"
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(244, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(167, 32)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Probant:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(247, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 27)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Prozent:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(247, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 27)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Zeit in s:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PBGesicht
        '
        Me.PBGesicht.Location = New System.Drawing.Point(501, 12)
        Me.PBGesicht.Name = "PBGesicht"
        Me.PBGesicht.Size = New System.Drawing.Size(144, 144)
        Me.PBGesicht.TabIndex = 30
        Me.PBGesicht.TabStop = False
        '
        'LVAufgaben
        '
        Me.LVAufgaben.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LVAufgaben.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVAufgaben.GridLines = True
        Me.LVAufgaben.Location = New System.Drawing.Point(21, 24)
        Me.LVAufgaben.MultiSelect = False
        Me.LVAufgaben.Name = "LVAufgaben"
        Me.LVAufgaben.Size = New System.Drawing.Size(101, 422)
        Me.LVAufgaben.TabIndex = 31
        Me.LVAufgaben.UseCompatibleStateImageBehavior = False
        Me.LVAufgaben.View = System.Windows.Forms.View.List
        '
        'LVErgebnis
        '
        Me.LVErgebnis.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LVErgebnis.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVErgebnis.GridLines = True
        Me.LVErgebnis.Location = New System.Drawing.Point(125, 24)
        Me.LVErgebnis.MultiSelect = False
        Me.LVErgebnis.Name = "LVErgebnis"
        Me.LVErgebnis.Size = New System.Drawing.Size(50, 422)
        Me.LVErgebnis.TabIndex = 32
        Me.LVErgebnis.UseCompatibleStateImageBehavior = False
        Me.LVErgebnis.View = System.Windows.Forms.View.List
        '
        'LVZeit
        '
        Me.LVZeit.Alignment = System.Windows.Forms.ListViewAlignment.Left
        Me.LVZeit.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LVZeit.GridLines = True
        Me.LVZeit.Location = New System.Drawing.Point(179, 24)
        Me.LVZeit.MultiSelect = False
        Me.LVZeit.Name = "LVZeit"
        Me.LVZeit.Size = New System.Drawing.Size(56, 422)
        Me.LVZeit.TabIndex = 33
        Me.LVZeit.UseCompatibleStateImageBehavior = False
        Me.LVZeit.View = System.Windows.Forms.View.List
        '
        'DGV
        '
        Me.DGV.AllowUserToAddRows = False
        Me.DGV.AllowUserToDeleteRows = False
        Me.DGV.AllowUserToResizeColumns = False
        Me.DGV.AllowUserToResizeRows = False
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.MenuHighlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DGV.DefaultCellStyle = DataGridViewCellStyle1
        Me.DGV.Enabled = False
        Me.DGV.Location = New System.Drawing.Point(247, 161)
        Me.DGV.MultiSelect = False
        Me.DGV.Name = "DGV"
        Me.DGV.ReadOnly = True
        Me.DGV.Size = New System.Drawing.Size(400, 245)
        Me.DGV.TabIndex = 34
        '
        'Auswertung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 451)
        Me.Controls.Add(Me.PBPokal)
        Me.Controls.Add(Me.DGV)
        Me.Controls.Add(Me.LVZeit)
        Me.Controls.Add(Me.LVErgebnis)
        Me.Controls.Add(Me.LVAufgaben)
        Me.Controls.Add(Me.PBGesicht)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblZeit)
        Me.Controls.Add(Me.lblProzent)
        Me.Controls.Add(Me.PBPlatz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Auswertung"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auswertung"
        CType(Me.PBPlatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBPokal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PBGesicht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblProzent As System.Windows.Forms.Label
    Friend WithEvents lblZeit As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PBPlatz As System.Windows.Forms.PictureBox
    Friend WithEvents PBPokal As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PBGesicht As System.Windows.Forms.PictureBox
    Friend WithEvents LVAufgaben As ListView
    Friend WithEvents LVErgebnis As ListView
    Friend WithEvents LVZeit As ListView
    Friend WithEvents DGV As System.Windows.Forms.DataGridView
End Class
