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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.IDTB = New System.Windows.Forms.TextBox()
        Me.IGNTB = New System.Windows.Forms.TextBox()
        Me.NCB = New System.Windows.Forms.ComboBox()
        Me.MTB = New System.Windows.Forms.TextBox()
        Me.MOTB = New System.Windows.Forms.TextBox()
        Me.Save = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Header = New System.Windows.Forms.Panel()
        Me.LCB = New System.Windows.Forms.ComboBox()
        Me.idl = New System.Windows.Forms.Label()
        Me.ignl = New System.Windows.Forms.Label()
        Me.nl = New System.Windows.Forms.Label()
        Me.ml = New System.Windows.Forms.Label()
        Me.mol = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.ATB = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IDTB
        '
        Me.IDTB.BackColor = System.Drawing.SystemColors.Window
        Me.IDTB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IDTB.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDTB.Location = New System.Drawing.Point(153, 134)
        Me.IDTB.Name = "IDTB"
        Me.IDTB.ReadOnly = True
        Me.IDTB.Size = New System.Drawing.Size(248, 22)
        Me.IDTB.TabIndex = 0
        Me.IDTB.TabStop = False
        '
        'IGNTB
        '
        Me.IGNTB.BackColor = System.Drawing.SystemColors.Window
        Me.IGNTB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.IGNTB.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IGNTB.Location = New System.Drawing.Point(153, 195)
        Me.IGNTB.Name = "IGNTB"
        Me.IGNTB.ReadOnly = True
        Me.IGNTB.Size = New System.Drawing.Size(248, 22)
        Me.IGNTB.TabIndex = 0
        Me.IGNTB.TabStop = False
        '
        'NCB
        '
        Me.NCB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NCB.DropDownHeight = 100
        Me.NCB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NCB.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NCB.FormattingEnabled = True
        Me.NCB.IntegralHeight = False
        Me.NCB.Location = New System.Drawing.Point(152, 251)
        Me.NCB.Name = "NCB"
        Me.NCB.Size = New System.Drawing.Size(249, 28)
        Me.NCB.TabIndex = 0
        '
        'MTB
        '
        Me.MTB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MTB.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MTB.Location = New System.Drawing.Point(455, 134)
        Me.MTB.Name = "MTB"
        Me.MTB.Size = New System.Drawing.Size(248, 22)
        Me.MTB.TabIndex = 1
        '
        'MOTB
        '
        Me.MOTB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.MOTB.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MOTB.Location = New System.Drawing.Point(455, 195)
        Me.MOTB.Name = "MOTB"
        Me.MOTB.Size = New System.Drawing.Size(248, 22)
        Me.MOTB.TabIndex = 2
        '
        'Save
        '
        Me.Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Save.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Save.FlatAppearance.BorderSize = 0
        Me.Save.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Save.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Save.Location = New System.Drawing.Point(453, 310)
        Me.Save.Name = "Save"
        Me.Save.Size = New System.Drawing.Size(249, 30)
        Me.Save.TabIndex = 4
        Me.Save.Text = "Guardar Nome"
        Me.Save.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(815, 5)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 32)
        Me.Button1.TabIndex = 11
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(776, 5)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(32, 32)
        Me.Button2.TabIndex = 12
        Me.Button2.TabStop = False
        Me.Button2.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(853, 480)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Button3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(815, 443)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(32, 32)
        Me.Button3.TabIndex = 5
        Me.Button3.TabStop = False
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Header
        '
        Me.Header.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Header.Location = New System.Drawing.Point(0, 0)
        Me.Header.Name = "Header"
        Me.Header.Size = New System.Drawing.Size(853, 41)
        Me.Header.TabIndex = 15
        '
        'LCB
        '
        Me.LCB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LCB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LCB.Font = New System.Drawing.Font("Arial Narrow", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LCB.FormattingEnabled = True
        Me.LCB.Items.AddRange(New Object() {"Português", "English"})
        Me.LCB.Location = New System.Drawing.Point(734, 450)
        Me.LCB.Name = "LCB"
        Me.LCB.Size = New System.Drawing.Size(75, 23)
        Me.LCB.TabIndex = 16
        Me.LCB.TabStop = False
        '
        'idl
        '
        Me.idl.AutoSize = True
        Me.idl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.idl.Font = New System.Drawing.Font("Caviar Dreams", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.idl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.idl.Location = New System.Drawing.Point(149, 109)
        Me.idl.Name = "idl"
        Me.idl.Size = New System.Drawing.Size(29, 22)
        Me.idl.TabIndex = 17
        Me.idl.Text = "ID:"
        '
        'ignl
        '
        Me.ignl.AutoSize = True
        Me.ignl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ignl.Font = New System.Drawing.Font("Caviar Dreams", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ignl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ignl.Location = New System.Drawing.Point(149, 170)
        Me.ignl.Name = "ignl"
        Me.ignl.Size = New System.Drawing.Size(129, 22)
        Me.ignl.TabIndex = 18
        Me.ignl.Text = "Nome no jogo:"
        '
        'nl
        '
        Me.nl.AutoSize = True
        Me.nl.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.nl.Font = New System.Drawing.Font("Caviar Dreams", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.nl.Location = New System.Drawing.Point(149, 227)
        Me.nl.Name = "nl"
        Me.nl.Size = New System.Drawing.Size(58, 22)
        Me.nl.TabIndex = 19
        Me.nl.Text = "Nome:"
        '
        'ml
        '
        Me.ml.AutoSize = True
        Me.ml.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ml.Font = New System.Drawing.Font("Caviar Dreams", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ml.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ml.Location = New System.Drawing.Point(451, 109)
        Me.ml.Name = "ml"
        Me.ml.Size = New System.Drawing.Size(69, 22)
        Me.ml.TabIndex = 20
        Me.ml.Text = "Marca:"
        '
        'mol
        '
        Me.mol.AutoSize = True
        Me.mol.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.mol.Font = New System.Drawing.Font("Caviar Dreams", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mol.ForeColor = System.Drawing.SystemColors.ControlText
        Me.mol.Location = New System.Drawing.Point(451, 170)
        Me.mol.Name = "mol"
        Me.mol.Size = New System.Drawing.Size(77, 22)
        Me.mol.TabIndex = 21
        Me.mol.Text = "Modelo:"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(246, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Caviar Dreams", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(23, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(219, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 27)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "GTA SA Car Rename"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(152, 310)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(249, 30)
        Me.Button4.TabIndex = 23
        Me.Button4.TabStop = False
        Me.Button4.Text = "Eliminar Nome"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'ATB
        '
        Me.ATB.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ATB.Font = New System.Drawing.Font("Arial Narrow", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ATB.Location = New System.Drawing.Point(454, 257)
        Me.ATB.Name = "ATB"
        Me.ATB.Size = New System.Drawing.Size(248, 22)
        Me.ATB.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Caviar Dreams", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(451, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 22)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Ano:"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 480)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ATB)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Header)
        Me.Controls.Add(Me.mol)
        Me.Controls.Add(Me.ml)
        Me.Controls.Add(Me.nl)
        Me.Controls.Add(Me.ignl)
        Me.Controls.Add(Me.idl)
        Me.Controls.Add(Me.LCB)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Save)
        Me.Controls.Add(Me.MOTB)
        Me.Controls.Add(Me.MTB)
        Me.Controls.Add(Me.NCB)
        Me.Controls.Add(Me.IGNTB)
        Me.Controls.Add(Me.IDTB)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GTASACR"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents IDTB As TextBox
    Friend WithEvents IGNTB As TextBox
    Friend WithEvents NCB As ComboBox
    Friend WithEvents MTB As TextBox
    Friend WithEvents MOTB As TextBox
    Friend WithEvents Save As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Header As Panel
    Friend WithEvents LCB As ComboBox
    Friend WithEvents idl As Label
    Friend WithEvents ignl As Label
    Friend WithEvents nl As Label
    Friend WithEvents ml As Label
    Friend WithEvents mol As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label1 As Label
    Friend WithEvents Button4 As Button
    Friend WithEvents ATB As TextBox
    Friend WithEvents Label2 As Label
End Class
