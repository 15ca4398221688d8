<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Login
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Login))
        Me.Label1 = New System.Windows.Forms.Label
        Me.tbName = New System.Windows.Forms.TextBox
        Me.tbPW = New System.Windows.Forms.TextBox
        Me.tbPWw = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnUebernahme = New System.Windows.Forms.Button
        Me.lbNamen = New System.Windows.Forms.ListBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.MathetesterDataSet = New Global.Mathetester.MathetesterDataSet
        Me.TB1BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TB1TableAdapter = New Global.Mathetester.MathetesterDataSetTableAdapters.TB1TableAdapter
        Me.TableAdapterManager = New Global.Mathetester.MathetesterDataSetTableAdapters.TableAdapterManager
        CType(Me.MathetesterDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TB1BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Green
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(380, 36)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bitte geben Sie Ihren Namen ein !!!"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tbName
        '
        Me.tbName.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbName.ForeColor = System.Drawing.Color.Red
        Me.tbName.Location = New System.Drawing.Point(12, 48)
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(380, 37)
        Me.tbName.TabIndex = 1
        '
        'tbPW
        '
        Me.tbPW.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPW.ForeColor = System.Drawing.Color.Red
        Me.tbPW.Location = New System.Drawing.Point(12, 138)
        Me.tbPW.Name = "tbPW"
        Me.tbPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPW.Size = New System.Drawing.Size(380, 37)
        Me.tbPW.TabIndex = 2
        '
        'tbPWw
        '
        Me.tbPWw.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbPWw.ForeColor = System.Drawing.Color.Red
        Me.tbPWw.Location = New System.Drawing.Point(11, 216)
        Me.tbPWw.Name = "tbPWw"
        Me.tbPWw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.tbPWw.Size = New System.Drawing.Size(380, 37)
        Me.tbPWw.TabIndex = 3
        Me.tbPWw.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(12, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(380, 36)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Passwort bitte !!"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(11, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(380, 36)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Passwort wiederholen !!"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label3.Visible = False
        '
        'btnUebernahme
        '
        Me.btnUebernahme.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUebernahme.ForeColor = System.Drawing.Color.Blue
        Me.btnUebernahme.Location = New System.Drawing.Point(13, 185)
        Me.btnUebernahme.Name = "btnUebernahme"
        Me.btnUebernahme.Size = New System.Drawing.Size(379, 38)
        Me.btnUebernahme.TabIndex = 6
        Me.btnUebernahme.Text = "Übernehmen"
        Me.btnUebernahme.UseVisualStyleBackColor = True
        '
        'lbNamen
        '
        Me.lbNamen.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNamen.ForeColor = System.Drawing.Color.Red
        Me.lbNamen.FormattingEnabled = True
        Me.lbNamen.ItemHeight = 19
        Me.lbNamen.Location = New System.Drawing.Point(398, 48)
        Me.lbNamen.Name = "lbNamen"
        Me.lbNamen.Size = New System.Drawing.Size(155, 175)
        Me.lbNamen.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Comic Sans MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(398, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 36)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Schon gespielte Namen  Auswahl->Doppelklick"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MathetesterDataSet
        '
        Me.MathetesterDataSet.DataSetName = "MathetesterDataSet"
        Me.MathetesterDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'TB1BindingSource
        '
        Me.TB1BindingSource.DataMember = "TB1"
        Me.TB1BindingSource.DataSource = Me.MathetesterDataSet
        '
        'TB1TableAdapter
        '
        Me.TB1TableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.TB1TableAdapter = Me.TB1TableAdapter
        Me.TableAdapterManager.UpdateOrder = Global.Mathetester.MathetesterDataSetTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(563, 250)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbNamen)
        Me.Controls.Add(Me.btnUebernahme)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbPWw)
        Me.Controls.Add(Me.tbPW)
        Me.Controls.Add(Me.tbName)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Login"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Name"
        CType(Me.MathetesterDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TB1BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents tbPW As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnUebernahme As System.Windows.Forms.Button
    Friend WithEvents lbNamen As System.Windows.Forms.ListBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents tbPWw As System.Windows.Forms.TextBox
    Friend WithEvents MathetesterDataSet As Global.Mathetester.MathetesterDataSet
    Friend WithEvents TB1BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TB1TableAdapter As Global.Mathetester.MathetesterDataSetTableAdapters.TB1TableAdapter
    Friend WithEvents TableAdapterManager As Global.Mathetester.MathetesterDataSetTableAdapters.TableAdapterManager
End Class
