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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.tbEID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblLand = New System.Windows.Forms.Label()
        Me.lblSEnr = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblIndivid = New System.Windows.Forms.Label()
        Me.lblKsiffra = New System.Windows.Forms.Label()
        Me.btnX = New System.Windows.Forms.Button()
        Me.lbLista = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnSortera = New System.Windows.Forms.Button()
        Me.LbAntaliLista = New System.Windows.Forms.Label()
        Me.BtnSparaLista = New System.Windows.Forms.Button()
        Me.BtnOpenFile = New System.Windows.Forms.Button()
        Me.BtnRensa = New System.Windows.Forms.Button()
        Me.RbNot = New System.Windows.Forms.RadioButton()
        Me.RbFar = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CbVikt = New System.Windows.Forms.CheckBox()
        Me.TbVikt = New System.Windows.Forms.TextBox()
        Me.BtnVikt = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.pbCow = New System.Windows.Forms.PictureBox()
        Me.pbSheep = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbCow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSheep, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tbEID
        '
        Me.tbEID.Location = New System.Drawing.Point(43, 152)
        Me.tbEID.Name = "tbEID"
        Me.tbEID.Size = New System.Drawing.Size(100, 20)
        Me.tbEID.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 131)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Läs märke (EID)"
        '
        'lblLand
        '
        Me.lblLand.AutoSize = True
        Me.lblLand.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLand.Location = New System.Drawing.Point(35, 190)
        Me.lblLand.Name = "lblLand"
        Me.lblLand.Size = New System.Drawing.Size(60, 25)
        Me.lblLand.TabIndex = 2
        Me.lblLand.Text = "Land"
        '
        'lblSEnr
        '
        Me.lblSEnr.AutoSize = True
        Me.lblSEnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSEnr.Location = New System.Drawing.Point(99, 190)
        Me.lblSEnr.Name = "lblSEnr"
        Me.lblSEnr.Size = New System.Drawing.Size(124, 25)
        Me.lblSEnr.TabIndex = 3
        Me.lblSEnr.Text = "SE-nummer"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 230)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 25)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Individnr"
        '
        'lblIndivid
        '
        Me.lblIndivid.AutoSize = True
        Me.lblIndivid.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndivid.Location = New System.Drawing.Point(138, 230)
        Me.lblIndivid.Name = "lblIndivid"
        Me.lblIndivid.Size = New System.Drawing.Size(19, 25)
        Me.lblIndivid.TabIndex = 5
        Me.lblIndivid.Text = "-"
        '
        'lblKsiffra
        '
        Me.lblKsiffra.AutoSize = True
        Me.lblKsiffra.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKsiffra.Location = New System.Drawing.Point(198, 230)
        Me.lblKsiffra.Name = "lblKsiffra"
        Me.lblKsiffra.Size = New System.Drawing.Size(16, 24)
        Me.lblKsiffra.TabIndex = 6
        Me.lblKsiffra.Text = "-"
        '
        'btnX
        '
        Me.btnX.Location = New System.Drawing.Point(144, 150)
        Me.btnX.Name = "btnX"
        Me.btnX.Size = New System.Drawing.Size(21, 26)
        Me.btnX.TabIndex = 7
        Me.btnX.Text = "x"
        Me.btnX.UseVisualStyleBackColor = True
        '
        'lbLista
        '
        Me.lbLista.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLista.FormattingEnabled = True
        Me.lbLista.ItemHeight = 20
        Me.lbLista.Location = New System.Drawing.Point(38, 352)
        Me.lbLista.Name = "lbLista"
        Me.lbLista.Size = New System.Drawing.Size(325, 244)
        Me.lbLista.TabIndex = 8
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(42, 94)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Infoga EID exempel"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'BtnSortera
        '
        Me.BtnSortera.Location = New System.Drawing.Point(187, 323)
        Me.BtnSortera.Name = "BtnSortera"
        Me.BtnSortera.Size = New System.Drawing.Size(80, 23)
        Me.BtnSortera.TabIndex = 10
        Me.BtnSortera.Text = "Sortera"
        Me.BtnSortera.UseVisualStyleBackColor = True
        '
        'LbAntaliLista
        '
        Me.LbAntaliLista.AutoSize = True
        Me.LbAntaliLista.Location = New System.Drawing.Point(38, 328)
        Me.LbAntaliLista.Name = "LbAntaliLista"
        Me.LbAntaliLista.Size = New System.Drawing.Size(60, 13)
        Me.LbAntaliLista.TabIndex = 11
        Me.LbAntaliLista.Text = "Antal i lista:"
        '
        'BtnSparaLista
        '
        Me.BtnSparaLista.Location = New System.Drawing.Point(323, 139)
        Me.BtnSparaLista.Name = "BtnSparaLista"
        Me.BtnSparaLista.Size = New System.Drawing.Size(85, 49)
        Me.BtnSparaLista.TabIndex = 12
        Me.BtnSparaLista.Text = "Spara lista..."
        Me.BtnSparaLista.UseVisualStyleBackColor = True
        '
        'BtnOpenFile
        '
        Me.BtnOpenFile.Location = New System.Drawing.Point(323, 81)
        Me.BtnOpenFile.Name = "BtnOpenFile"
        Me.BtnOpenFile.Size = New System.Drawing.Size(85, 48)
        Me.BtnOpenFile.TabIndex = 13
        Me.BtnOpenFile.Text = "Hämta lista..."
        Me.BtnOpenFile.UseVisualStyleBackColor = True
        '
        'BtnRensa
        '
        Me.BtnRensa.Location = New System.Drawing.Point(278, 323)
        Me.BtnRensa.Name = "BtnRensa"
        Me.BtnRensa.Size = New System.Drawing.Size(85, 23)
        Me.BtnRensa.TabIndex = 14
        Me.BtnRensa.Text = "Rensa lista"
        Me.BtnRensa.UseVisualStyleBackColor = True
        '
        'RbNot
        '
        Me.RbNot.AutoSize = True
        Me.RbNot.Checked = True
        Me.RbNot.Location = New System.Drawing.Point(16, 39)
        Me.RbNot.Name = "RbNot"
        Me.RbNot.Size = New System.Drawing.Size(52, 24)
        Me.RbNot.TabIndex = 15
        Me.RbNot.TabStop = True
        Me.RbNot.Text = "Nöt"
        Me.RbNot.UseVisualStyleBackColor = True
        '
        'RbFar
        '
        Me.RbFar.AutoSize = True
        Me.RbFar.Location = New System.Drawing.Point(124, 39)
        Me.RbFar.Name = "RbFar"
        Me.RbFar.Size = New System.Drawing.Size(51, 24)
        Me.RbFar.TabIndex = 16
        Me.RbFar.Text = "Får"
        Me.RbFar.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RbFar)
        Me.GroupBox1.Controls.Add(Me.RbNot)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(38, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 82)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Läsläge"
        '
        'CbVikt
        '
        Me.CbVikt.AutoSize = True
        Me.CbVikt.Location = New System.Drawing.Point(185, 268)
        Me.CbVikt.Name = "CbVikt"
        Me.CbVikt.Size = New System.Drawing.Size(82, 17)
        Me.CbVikt.TabIndex = 19
        Me.CbVikt.Text = "Lägg till vikt"
        Me.CbVikt.UseVisualStyleBackColor = True
        '
        'TbVikt
        '
        Me.TbVikt.Location = New System.Drawing.Point(44, 268)
        Me.TbVikt.Name = "TbVikt"
        Me.TbVikt.Size = New System.Drawing.Size(51, 20)
        Me.TbVikt.TabIndex = 20
        '
        'BtnVikt
        '
        Me.BtnVikt.Location = New System.Drawing.Point(131, 260)
        Me.BtnVikt.Name = "BtnVikt"
        Me.BtnVikt.Size = New System.Drawing.Size(40, 35)
        Me.BtnVikt.TabIndex = 21
        Me.BtnVikt.Text = "OK"
        Me.BtnVikt.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(96, 269)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 20)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "kg"
        '
        'pbCow
        '
        Me.pbCow.Image = CType(resources.GetObject("pbCow.Image"), System.Drawing.Image)
        Me.pbCow.Location = New System.Drawing.Point(288, 200)
        Me.pbCow.Name = "pbCow"
        Me.pbCow.Size = New System.Drawing.Size(120, 95)
        Me.pbCow.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCow.TabIndex = 24
        Me.pbCow.TabStop = False
        '
        'pbSheep
        '
        Me.pbSheep.Image = CType(resources.GetObject("pbSheep.Image"), System.Drawing.Image)
        Me.pbSheep.Location = New System.Drawing.Point(288, 200)
        Me.pbSheep.Name = "pbSheep"
        Me.pbSheep.Size = New System.Drawing.Size(120, 95)
        Me.pbSheep.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbSheep.TabIndex = 23
        Me.pbSheep.TabStop = False
        Me.pbSheep.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(260, 22)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(148, 49)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 25
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(439, 608)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.pbCow)
        Me.Controls.Add(Me.pbSheep)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.BtnVikt)
        Me.Controls.Add(Me.TbVikt)
        Me.Controls.Add(Me.CbVikt)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtnRensa)
        Me.Controls.Add(Me.BtnOpenFile)
        Me.Controls.Add(Me.BtnSparaLista)
        Me.Controls.Add(Me.LbAntaliLista)
        Me.Controls.Add(Me.BtnSortera)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lbLista)
        Me.Controls.Add(Me.btnX)
        Me.Controls.Add(Me.lblKsiffra)
        Me.Controls.Add(Me.lblIndivid)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblSEnr)
        Me.Controls.Add(Me.lblLand)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbEID)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Text = "StickReader v.1.1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pbCow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSheep, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbEID As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLand As System.Windows.Forms.Label
    Friend WithEvents lblSEnr As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblIndivid As System.Windows.Forms.Label
    Friend WithEvents lblKsiffra As System.Windows.Forms.Label
    Friend WithEvents btnX As System.Windows.Forms.Button
    Friend WithEvents lbLista As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents BtnSortera As System.Windows.Forms.Button
    Friend WithEvents LbAntaliLista As System.Windows.Forms.Label
    Friend WithEvents BtnSparaLista As System.Windows.Forms.Button
    Friend WithEvents BtnOpenFile As System.Windows.Forms.Button
    Friend WithEvents BtnRensa As System.Windows.Forms.Button
    Friend WithEvents RbNot As System.Windows.Forms.RadioButton
    Friend WithEvents RbFar As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CbVikt As System.Windows.Forms.CheckBox
    Friend WithEvents TbVikt As System.Windows.Forms.TextBox
    Friend WithEvents BtnVikt As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents pbSheep As System.Windows.Forms.PictureBox
    Friend WithEvents pbCow As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

End Class
