<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnOFF = New System.Windows.Forms.Button
        Me.DecSpace = New System.Windows.Forms.NumericUpDown
        Me.Label1 = New System.Windows.Forms.Label
        Me.InputBuffer = New System.Windows.Forms.TextBox
        Me.Display = New System.Windows.Forms.Label
        Me.cmbDisplayMode = New System.Windows.Forms.ComboBox
        Me.btnLastX = New System.Windows.Forms.Button
        Me.ImageList3 = New System.Windows.Forms.ImageList(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnKeyPad = New System.Windows.Forms.Button
        Me.btnShowReg = New System.Windows.Forms.Button
        Me.txtData = New System.Windows.Forms.TextBox
        Me.KeyPad1 = New System.Windows.Forms.GroupBox
        Me.btnKey000 = New System.Windows.Forms.Button
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnKey9 = New System.Windows.Forms.Button
        Me.btnKey6 = New System.Windows.Forms.Button
        Me.btnKey3 = New System.Windows.Forms.Button
        Me.btnKey8 = New System.Windows.Forms.Button
        Me.btnKey5 = New System.Windows.Forms.Button
        Me.btnKey2 = New System.Windows.Forms.Button
        Me.btnKeyDec = New System.Windows.Forms.Button
        Me.btnKey7 = New System.Windows.Forms.Button
        Me.btnKey4 = New System.Windows.Forms.Button
        Me.btnKey1 = New System.Windows.Forms.Button
        Me.btnKey0 = New System.Windows.Forms.Button
        Me.KeyPad2 = New System.Windows.Forms.GroupBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnSubtract = New System.Windows.Forms.Button
        Me.btnMultiply = New System.Windows.Forms.Button
        Me.btnDivide = New System.Windows.Forms.Button
        Me.KeyPad3 = New System.Windows.Forms.GroupBox
        Me.btnRollUp = New System.Windows.Forms.Button
        Me.btnRollDown = New System.Windows.Forms.Button
        Me.btnExp = New System.Windows.Forms.Button
        Me.btnSignChange = New System.Windows.Forms.Button
        Me.btnBackSpace = New System.Windows.Forms.Button
        Me.btnEnter = New System.Windows.Forms.Button
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnF7 = New System.Windows.Forms.Button
        Me.btnF1 = New System.Windows.Forms.Button
        Me.btnF4 = New System.Windows.Forms.Button
        Me.btnF2 = New System.Windows.Forms.Button
        Me.btnF3 = New System.Windows.Forms.Button
        Me.btnF5 = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblCopyRight = New System.Windows.Forms.Label
        Me.lblProduct = New System.Windows.Forms.Label
        Me.btnMinimise = New System.Windows.Forms.Button
        Me.btnF6 = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmbRoundMode = New System.Windows.Forms.ComboBox
        Me.lblMode = New System.Windows.Forms.Label
        Me.btnSTO = New System.Windows.Forms.Button
        Me.btnRCL = New System.Windows.Forms.Button
        Me.btnCOPY = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        CType(Me.DecSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.KeyPad1.SuspendLayout()
        Me.KeyPad2.SuspendLayout()
        Me.KeyPad3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOFF
        '
        Me.btnOFF.BackColor = System.Drawing.Color.Red
        Me.btnOFF.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnOFF.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFF.ForeColor = System.Drawing.Color.Red
        Me.btnOFF.Location = New System.Drawing.Point(297, 3)
        Me.btnOFF.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.btnOFF.Name = "btnOFF"
        Me.btnOFF.Size = New System.Drawing.Size(40, 12)
        Me.btnOFF.TabIndex = 1
        Me.btnOFF.TabStop = False
        Me.btnOFF.UseVisualStyleBackColor = False
        '
        'DecSpace
        '
        Me.DecSpace.BackColor = System.Drawing.Color.Black
        Me.DecSpace.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DecSpace.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.DecSpace.ForeColor = System.Drawing.Color.White
        Me.DecSpace.Location = New System.Drawing.Point(113, 2)
        Me.DecSpace.Margin = New System.Windows.Forms.Padding(2)
        Me.DecSpace.Maximum = New Decimal(New Integer() {14, 0, 0, 0})
        Me.DecSpace.Name = "DecSpace"
        Me.DecSpace.ReadOnly = True
        Me.DecSpace.Size = New System.Drawing.Size(39, 16)
        Me.DecSpace.TabIndex = 3
        Me.DecSpace.TabStop = False
        Me.DecSpace.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Black
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Padding = New System.Windows.Forms.Padding(2)
        Me.Label1.Size = New System.Drawing.Size(58, 21)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Display"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'InputBuffer
        '
        Me.InputBuffer.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.InputBuffer.Location = New System.Drawing.Point(220, 12)
        Me.InputBuffer.Margin = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.InputBuffer.Multiline = True
        Me.InputBuffer.Name = "InputBuffer"
        Me.InputBuffer.Size = New System.Drawing.Size(32, 18)
        Me.InputBuffer.TabIndex = 0
        '
        'Display
        '
        Me.Display.BackColor = System.Drawing.Color.LawnGreen
        Me.Display.Font = New System.Drawing.Font("MS Reference Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Display.ForeColor = System.Drawing.Color.Black
        Me.Display.Location = New System.Drawing.Point(0, 0)
        Me.Display.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Display.Name = "Display"
        Me.Display.Padding = New System.Windows.Forms.Padding(6, 3, 6, 3)
        Me.Display.Size = New System.Drawing.Size(322, 33)
        Me.Display.TabIndex = 6
        Me.Display.Text = "0"
        Me.Display.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbDisplayMode
        '
        Me.cmbDisplayMode.BackColor = System.Drawing.Color.Black
        Me.cmbDisplayMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDisplayMode.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbDisplayMode.ForeColor = System.Drawing.Color.White
        Me.cmbDisplayMode.FormattingEnabled = True
        Me.cmbDisplayMode.IntegralHeight = False
        Me.cmbDisplayMode.ItemHeight = 12
        Me.cmbDisplayMode.Items.AddRange(New Object() {"FIX", "SCI", "ENG"})
        Me.cmbDisplayMode.Location = New System.Drawing.Point(61, 0)
        Me.cmbDisplayMode.Margin = New System.Windows.Forms.Padding(2)
        Me.cmbDisplayMode.MaximumSize = New System.Drawing.Size(50, 0)
        Me.cmbDisplayMode.MinimumSize = New System.Drawing.Size(50, 0)
        Me.cmbDisplayMode.Name = "cmbDisplayMode"
        Me.cmbDisplayMode.Size = New System.Drawing.Size(50, 20)
        Me.cmbDisplayMode.TabIndex = 8
        Me.cmbDisplayMode.TabStop = False
        '
        'btnLastX
        '
        Me.btnLastX.BackColor = System.Drawing.Color.Black
        Me.btnLastX.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLastX.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLastX.Image = CType(resources.GetObject("btnLastX.Image"), System.Drawing.Image)
        Me.btnLastX.Location = New System.Drawing.Point(60, 17)
        Me.btnLastX.Name = "btnLastX"
        Me.btnLastX.Size = New System.Drawing.Size(40, 30)
        Me.btnLastX.TabIndex = 9
        Me.btnLastX.TabStop = False
        Me.btnLastX.UseVisualStyleBackColor = False
        '
        'ImageList3
        '
        Me.ImageList3.ImageStream = CType(resources.GetObject("ImageList3.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList3.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList3.Images.SetKeyName(0, "btnBackSpace.bmp")
        Me.ImageList3.Images.SetKeyName(1, "btnExponent.bmp")
        Me.ImageList3.Images.SetKeyName(2, "btnSignChange.bmp")
        Me.ImageList3.Images.SetKeyName(3, "btnRollDown.bmp")
        Me.ImageList3.Images.SetKeyName(4, "btnRollUp.bmp")
        Me.ImageList3.Images.SetKeyName(5, "btnView.bmp")
        Me.ImageList3.Images.SetKeyName(6, "btnArrowRight.bmp")
        Me.ImageList3.Images.SetKeyName(7, "btnArrowLeft.bmp")
        Me.ImageList3.Images.SetKeyName(8, "btnPI.bmp")
        Me.ImageList3.Images.SetKeyName(9, "btnRoot.bmp")
        Me.ImageList3.Images.SetKeyName(10, "btnSquare.bmp")
        Me.ImageList3.Images.SetKeyName(11, "btnInverse.bmp")
        Me.ImageList3.Images.SetKeyName(12, "btnPower.bmp")
        Me.ImageList3.Images.SetKeyName(13, "btnPercent.bmp")
        Me.ImageList3.Images.SetKeyName(14, "btnExchange.bmp")
        Me.ImageList3.Images.SetKeyName(15, "btnSTO.bmp")
        Me.ImageList3.Images.SetKeyName(16, "btnRCL.bmp")
        Me.ImageList3.Images.SetKeyName(17, "btnLastX.bmp")
        Me.ImageList3.Images.SetKeyName(18, "btnCopy.bmp")
        Me.ImageList3.Images.SetKeyName(19, "btnBlank.bmp")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cmbDisplayMode)
        Me.Panel1.Controls.Add(Me.DecSpace)
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Panel1.Location = New System.Drawing.Point(8, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(158, 25)
        Me.Panel1.TabIndex = 10
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LawnGreen
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.btnKeyPad)
        Me.Panel2.Controls.Add(Me.btnShowReg)
        Me.Panel2.Controls.Add(Me.txtData)
        Me.Panel2.Controls.Add(Me.Display)
        Me.Panel2.Controls.Add(Me.InputBuffer)
        Me.Panel2.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Panel2.Location = New System.Drawing.Point(8, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(329, 39)
        Me.Panel2.TabIndex = 11
        '
        'btnKeyPad
        '
        Me.btnKeyPad.BackColor = System.Drawing.Color.Transparent
        Me.btnKeyPad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnKeyPad.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnKeyPad.FlatAppearance.BorderSize = 0
        Me.btnKeyPad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKeyPad.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKeyPad.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnKeyPad.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnKeyPad.Location = New System.Drawing.Point(260, -1)
        Me.btnKeyPad.Name = "btnKeyPad"
        Me.btnKeyPad.Size = New System.Drawing.Size(65, 20)
        Me.btnKeyPad.TabIndex = 13
        Me.btnKeyPad.TabStop = False
        Me.btnKeyPad.Text = "Key Pad"
        Me.btnKeyPad.UseVisualStyleBackColor = False
        '
        'btnShowReg
        '
        Me.btnShowReg.BackColor = System.Drawing.Color.Transparent
        Me.btnShowReg.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnShowReg.FlatAppearance.BorderSize = 0
        Me.btnShowReg.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowReg.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnShowReg.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnShowReg.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnShowReg.Location = New System.Drawing.Point(260, 18)
        Me.btnShowReg.Name = "btnShowReg"
        Me.btnShowReg.Size = New System.Drawing.Size(64, 20)
        Me.btnShowReg.TabIndex = 27
        Me.btnShowReg.TabStop = False
        Me.btnShowReg.Text = "View Stk"
        Me.btnShowReg.UseVisualStyleBackColor = False
        '
        'txtData
        '
        Me.txtData.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtData.Location = New System.Drawing.Point(44, 0)
        Me.txtData.Multiline = True
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(205, 37)
        Me.txtData.TabIndex = 29
        Me.txtData.Visible = False
        '
        'KeyPad1
        '
        Me.KeyPad1.Controls.Add(Me.btnKey000)
        Me.KeyPad1.Controls.Add(Me.btnKey9)
        Me.KeyPad1.Controls.Add(Me.btnKey6)
        Me.KeyPad1.Controls.Add(Me.btnKey3)
        Me.KeyPad1.Controls.Add(Me.btnKey8)
        Me.KeyPad1.Controls.Add(Me.btnKey5)
        Me.KeyPad1.Controls.Add(Me.btnKey2)
        Me.KeyPad1.Controls.Add(Me.btnKeyDec)
        Me.KeyPad1.Controls.Add(Me.btnKey7)
        Me.KeyPad1.Controls.Add(Me.btnKey4)
        Me.KeyPad1.Controls.Add(Me.btnKey1)
        Me.KeyPad1.Controls.Add(Me.btnKey0)
        Me.KeyPad1.Location = New System.Drawing.Point(8, 136)
        Me.KeyPad1.Name = "KeyPad1"
        Me.KeyPad1.Size = New System.Drawing.Size(146, 166)
        Me.KeyPad1.TabIndex = 12
        Me.KeyPad1.TabStop = False
        '
        'btnKey000
        '
        Me.btnKey000.BackColor = System.Drawing.Color.Black
        Me.btnKey000.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey000.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey000.ImageIndex = 10
        Me.btnKey000.ImageList = Me.ImageList1
        Me.btnKey000.Location = New System.Drawing.Point(53, 125)
        Me.btnKey000.Name = "btnKey000"
        Me.btnKey000.Size = New System.Drawing.Size(40, 30)
        Me.btnKey000.TabIndex = 11
        Me.btnKey000.TabStop = False
        Me.btnKey000.UseVisualStyleBackColor = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "btn0.bmp")
        Me.ImageList1.Images.SetKeyName(1, "btn1.bmp")
        Me.ImageList1.Images.SetKeyName(2, "btn2.bmp")
        Me.ImageList1.Images.SetKeyName(3, "btn3.bmp")
        Me.ImageList1.Images.SetKeyName(4, "btn4.bmp")
        Me.ImageList1.Images.SetKeyName(5, "btn5.bmp")
        Me.ImageList1.Images.SetKeyName(6, "btn6.bmp")
        Me.ImageList1.Images.SetKeyName(7, "btn7.bmp")
        Me.ImageList1.Images.SetKeyName(8, "btn8.bmp")
        Me.ImageList1.Images.SetKeyName(9, "btn9.bmp")
        Me.ImageList1.Images.SetKeyName(10, "btn000.bmp")
        Me.ImageList1.Images.SetKeyName(11, "btnDecimal.bmp")
        Me.ImageList1.Images.SetKeyName(12, "btnAdd.bmp")
        Me.ImageList1.Images.SetKeyName(13, "btnSubtract.bmp")
        Me.ImageList1.Images.SetKeyName(14, "btnMultiply.bmp")
        Me.ImageList1.Images.SetKeyName(15, "btnDivide.bmp")
        '
        'btnKey9
        '
        Me.btnKey9.BackColor = System.Drawing.Color.Black
        Me.btnKey9.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey9.ImageIndex = 9
        Me.btnKey9.ImageList = Me.ImageList1
        Me.btnKey9.Location = New System.Drawing.Point(98, 17)
        Me.btnKey9.Name = "btnKey9"
        Me.btnKey9.Size = New System.Drawing.Size(40, 30)
        Me.btnKey9.TabIndex = 10
        Me.btnKey9.TabStop = False
        Me.btnKey9.UseVisualStyleBackColor = False
        '
        'btnKey6
        '
        Me.btnKey6.BackColor = System.Drawing.Color.Black
        Me.btnKey6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey6.ImageIndex = 6
        Me.btnKey6.ImageList = Me.ImageList1
        Me.btnKey6.Location = New System.Drawing.Point(98, 53)
        Me.btnKey6.Name = "btnKey6"
        Me.btnKey6.Size = New System.Drawing.Size(40, 30)
        Me.btnKey6.TabIndex = 9
        Me.btnKey6.TabStop = False
        Me.btnKey6.UseVisualStyleBackColor = False
        '
        'btnKey3
        '
        Me.btnKey3.BackColor = System.Drawing.Color.Black
        Me.btnKey3.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey3.ImageIndex = 3
        Me.btnKey3.ImageList = Me.ImageList1
        Me.btnKey3.Location = New System.Drawing.Point(98, 89)
        Me.btnKey3.Name = "btnKey3"
        Me.btnKey3.Size = New System.Drawing.Size(40, 30)
        Me.btnKey3.TabIndex = 8
        Me.btnKey3.TabStop = False
        Me.btnKey3.UseVisualStyleBackColor = False
        '
        'btnKey8
        '
        Me.btnKey8.BackColor = System.Drawing.Color.Black
        Me.btnKey8.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey8.ImageIndex = 8
        Me.btnKey8.ImageList = Me.ImageList1
        Me.btnKey8.Location = New System.Drawing.Point(53, 17)
        Me.btnKey8.Name = "btnKey8"
        Me.btnKey8.Size = New System.Drawing.Size(40, 30)
        Me.btnKey8.TabIndex = 7
        Me.btnKey8.TabStop = False
        Me.btnKey8.UseVisualStyleBackColor = False
        '
        'btnKey5
        '
        Me.btnKey5.BackColor = System.Drawing.Color.Black
        Me.btnKey5.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey5.ImageIndex = 5
        Me.btnKey5.ImageList = Me.ImageList1
        Me.btnKey5.Location = New System.Drawing.Point(53, 53)
        Me.btnKey5.Name = "btnKey5"
        Me.btnKey5.Size = New System.Drawing.Size(40, 30)
        Me.btnKey5.TabIndex = 6
        Me.btnKey5.TabStop = False
        Me.btnKey5.UseVisualStyleBackColor = False
        '
        'btnKey2
        '
        Me.btnKey2.BackColor = System.Drawing.Color.Black
        Me.btnKey2.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey2.ImageIndex = 2
        Me.btnKey2.ImageList = Me.ImageList1
        Me.btnKey2.Location = New System.Drawing.Point(53, 89)
        Me.btnKey2.Name = "btnKey2"
        Me.btnKey2.Size = New System.Drawing.Size(40, 30)
        Me.btnKey2.TabIndex = 5
        Me.btnKey2.TabStop = False
        Me.btnKey2.UseVisualStyleBackColor = False
        '
        'btnKeyDec
        '
        Me.btnKeyDec.BackColor = System.Drawing.Color.Black
        Me.btnKeyDec.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKeyDec.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKeyDec.ImageIndex = 11
        Me.btnKeyDec.ImageList = Me.ImageList1
        Me.btnKeyDec.Location = New System.Drawing.Point(98, 125)
        Me.btnKeyDec.Name = "btnKeyDec"
        Me.btnKeyDec.Size = New System.Drawing.Size(40, 30)
        Me.btnKeyDec.TabIndex = 4
        Me.btnKeyDec.TabStop = False
        Me.btnKeyDec.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnKeyDec.UseVisualStyleBackColor = False
        '
        'btnKey7
        '
        Me.btnKey7.BackColor = System.Drawing.Color.Black
        Me.btnKey7.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey7.ImageIndex = 7
        Me.btnKey7.ImageList = Me.ImageList1
        Me.btnKey7.Location = New System.Drawing.Point(7, 17)
        Me.btnKey7.Name = "btnKey7"
        Me.btnKey7.Size = New System.Drawing.Size(40, 30)
        Me.btnKey7.TabIndex = 3
        Me.btnKey7.TabStop = False
        Me.btnKey7.UseVisualStyleBackColor = False
        '
        'btnKey4
        '
        Me.btnKey4.BackColor = System.Drawing.Color.Black
        Me.btnKey4.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey4.ImageIndex = 4
        Me.btnKey4.ImageList = Me.ImageList1
        Me.btnKey4.Location = New System.Drawing.Point(7, 53)
        Me.btnKey4.Name = "btnKey4"
        Me.btnKey4.Size = New System.Drawing.Size(40, 30)
        Me.btnKey4.TabIndex = 2
        Me.btnKey4.TabStop = False
        Me.btnKey4.UseVisualStyleBackColor = False
        '
        'btnKey1
        '
        Me.btnKey1.BackColor = System.Drawing.Color.Black
        Me.btnKey1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKey1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey1.ImageIndex = 1
        Me.btnKey1.ImageList = Me.ImageList1
        Me.btnKey1.Location = New System.Drawing.Point(7, 89)
        Me.btnKey1.Name = "btnKey1"
        Me.btnKey1.Size = New System.Drawing.Size(40, 30)
        Me.btnKey1.TabIndex = 1
        Me.btnKey1.TabStop = False
        Me.btnKey1.UseVisualStyleBackColor = False
        '
        'btnKey0
        '
        Me.btnKey0.BackColor = System.Drawing.Color.Black
        Me.btnKey0.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKey0.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnKey0.ImageIndex = 0
        Me.btnKey0.ImageList = Me.ImageList1
        Me.btnKey0.Location = New System.Drawing.Point(7, 125)
        Me.btnKey0.Name = "btnKey0"
        Me.btnKey0.Size = New System.Drawing.Size(40, 30)
        Me.btnKey0.TabIndex = 0
        Me.btnKey0.TabStop = False
        Me.btnKey0.UseVisualStyleBackColor = False
        '
        'KeyPad2
        '
        Me.KeyPad2.Controls.Add(Me.btnAdd)
        Me.KeyPad2.Controls.Add(Me.btnSubtract)
        Me.KeyPad2.Controls.Add(Me.btnMultiply)
        Me.KeyPad2.Controls.Add(Me.btnDivide)
        Me.KeyPad2.Location = New System.Drawing.Point(163, 136)
        Me.KeyPad2.Name = "KeyPad2"
        Me.KeyPad2.Size = New System.Drawing.Size(53, 166)
        Me.KeyPad2.TabIndex = 14
        Me.KeyPad2.TabStop = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Black
        Me.btnAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd.ImageIndex = 12
        Me.btnAdd.ImageList = Me.ImageList1
        Me.btnAdd.Location = New System.Drawing.Point(6, 125)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(40, 30)
        Me.btnAdd.TabIndex = 3
        Me.btnAdd.TabStop = False
        Me.btnAdd.UseVisualStyleBackColor = False
        '
        'btnSubtract
        '
        Me.btnSubtract.BackColor = System.Drawing.Color.Black
        Me.btnSubtract.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSubtract.ImageIndex = 13
        Me.btnSubtract.ImageList = Me.ImageList1
        Me.btnSubtract.Location = New System.Drawing.Point(6, 89)
        Me.btnSubtract.Name = "btnSubtract"
        Me.btnSubtract.Size = New System.Drawing.Size(40, 30)
        Me.btnSubtract.TabIndex = 2
        Me.btnSubtract.TabStop = False
        Me.btnSubtract.UseVisualStyleBackColor = False
        '
        'btnMultiply
        '
        Me.btnMultiply.BackColor = System.Drawing.Color.Black
        Me.btnMultiply.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnMultiply.ImageIndex = 14
        Me.btnMultiply.ImageList = Me.ImageList1
        Me.btnMultiply.Location = New System.Drawing.Point(6, 53)
        Me.btnMultiply.Name = "btnMultiply"
        Me.btnMultiply.Size = New System.Drawing.Size(40, 30)
        Me.btnMultiply.TabIndex = 1
        Me.btnMultiply.TabStop = False
        Me.btnMultiply.UseVisualStyleBackColor = False
        '
        'btnDivide
        '
        Me.btnDivide.BackColor = System.Drawing.Color.Black
        Me.btnDivide.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDivide.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnDivide.ImageIndex = 15
        Me.btnDivide.ImageList = Me.ImageList1
        Me.btnDivide.Location = New System.Drawing.Point(6, 17)
        Me.btnDivide.Name = "btnDivide"
        Me.btnDivide.Size = New System.Drawing.Size(40, 30)
        Me.btnDivide.TabIndex = 0
        Me.btnDivide.TabStop = False
        Me.btnDivide.UseVisualStyleBackColor = False
        '
        'KeyPad3
        '
        Me.KeyPad3.Controls.Add(Me.btnRollUp)
        Me.KeyPad3.Controls.Add(Me.btnRollDown)
        Me.KeyPad3.Controls.Add(Me.btnExp)
        Me.KeyPad3.Controls.Add(Me.btnSignChange)
        Me.KeyPad3.Controls.Add(Me.btnBackSpace)
        Me.KeyPad3.Controls.Add(Me.btnEnter)
        Me.KeyPad3.Controls.Add(Me.btnLastX)
        Me.KeyPad3.Location = New System.Drawing.Point(226, 136)
        Me.KeyPad3.Name = "KeyPad3"
        Me.KeyPad3.Size = New System.Drawing.Size(108, 166)
        Me.KeyPad3.TabIndex = 15
        Me.KeyPad3.TabStop = False
        '
        'btnRollUp
        '
        Me.btnRollUp.BackColor = System.Drawing.Color.Black
        Me.btnRollUp.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRollUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRollUp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRollUp.ImageIndex = 4
        Me.btnRollUp.ImageList = Me.ImageList3
        Me.btnRollUp.Location = New System.Drawing.Point(60, 53)
        Me.btnRollUp.Name = "btnRollUp"
        Me.btnRollUp.Size = New System.Drawing.Size(40, 30)
        Me.btnRollUp.TabIndex = 6
        Me.btnRollUp.TabStop = False
        Me.btnRollUp.UseVisualStyleBackColor = False
        '
        'btnRollDown
        '
        Me.btnRollDown.BackColor = System.Drawing.Color.Black
        Me.btnRollDown.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRollDown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRollDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRollDown.ImageIndex = 3
        Me.btnRollDown.ImageList = Me.ImageList3
        Me.btnRollDown.Location = New System.Drawing.Point(60, 89)
        Me.btnRollDown.Name = "btnRollDown"
        Me.btnRollDown.Size = New System.Drawing.Size(40, 30)
        Me.btnRollDown.TabIndex = 5
        Me.btnRollDown.TabStop = False
        Me.btnRollDown.UseVisualStyleBackColor = False
        '
        'btnExp
        '
        Me.btnExp.BackColor = System.Drawing.Color.Black
        Me.btnExp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnExp.ImageIndex = 1
        Me.btnExp.ImageList = Me.ImageList3
        Me.btnExp.Location = New System.Drawing.Point(7, 53)
        Me.btnExp.Name = "btnExp"
        Me.btnExp.Size = New System.Drawing.Size(40, 30)
        Me.btnExp.TabIndex = 3
        Me.btnExp.TabStop = False
        Me.btnExp.UseVisualStyleBackColor = False
        '
        'btnSignChange
        '
        Me.btnSignChange.BackColor = System.Drawing.Color.Black
        Me.btnSignChange.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSignChange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnSignChange.ImageIndex = 2
        Me.btnSignChange.ImageList = Me.ImageList3
        Me.btnSignChange.Location = New System.Drawing.Point(7, 89)
        Me.btnSignChange.Name = "btnSignChange"
        Me.btnSignChange.Size = New System.Drawing.Size(40, 30)
        Me.btnSignChange.TabIndex = 2
        Me.btnSignChange.TabStop = False
        Me.btnSignChange.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSignChange.UseVisualStyleBackColor = False
        '
        'btnBackSpace
        '
        Me.btnBackSpace.BackColor = System.Drawing.Color.Black
        Me.btnBackSpace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnBackSpace.ImageIndex = 0
        Me.btnBackSpace.ImageList = Me.ImageList3
        Me.btnBackSpace.Location = New System.Drawing.Point(7, 17)
        Me.btnBackSpace.Name = "btnBackSpace"
        Me.btnBackSpace.Size = New System.Drawing.Size(40, 30)
        Me.btnBackSpace.TabIndex = 1
        Me.btnBackSpace.TabStop = False
        Me.btnBackSpace.UseVisualStyleBackColor = False
        '
        'btnEnter
        '
        Me.btnEnter.BackColor = System.Drawing.Color.Black
        Me.btnEnter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnEnter.ImageIndex = 0
        Me.btnEnter.ImageList = Me.ImageList2
        Me.btnEnter.Location = New System.Drawing.Point(7, 125)
        Me.btnEnter.Name = "btnEnter"
        Me.btnEnter.Size = New System.Drawing.Size(94, 30)
        Me.btnEnter.TabIndex = 0
        Me.btnEnter.TabStop = False
        Me.btnEnter.UseVisualStyleBackColor = False
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "btnENTER.bmp")
        '
        'btnF7
        '
        Me.btnF7.BackColor = System.Drawing.Color.Black
        Me.btnF7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnF7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnF7.Image = CType(resources.GetObject("btnF7.Image"), System.Drawing.Image)
        Me.btnF7.Location = New System.Drawing.Point(224, 100)
        Me.btnF7.Name = "btnF7"
        Me.btnF7.Size = New System.Drawing.Size(35, 27)
        Me.btnF7.TabIndex = 4
        Me.btnF7.TabStop = False
        Me.btnF7.UseVisualStyleBackColor = False
        '
        'btnF1
        '
        Me.btnF1.BackColor = System.Drawing.Color.Black
        Me.btnF1.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnF1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnF1.Image = CType(resources.GetObject("btnF1.Image"), System.Drawing.Image)
        Me.btnF1.Location = New System.Drawing.Point(8, 100)
        Me.btnF1.Name = "btnF1"
        Me.btnF1.Size = New System.Drawing.Size(35, 27)
        Me.btnF1.TabIndex = 16
        Me.btnF1.TabStop = False
        Me.btnF1.UseVisualStyleBackColor = False
        '
        'btnF4
        '
        Me.btnF4.BackColor = System.Drawing.Color.Black
        Me.btnF4.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnF4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnF4.Image = CType(resources.GetObject("btnF4.Image"), System.Drawing.Image)
        Me.btnF4.Location = New System.Drawing.Point(116, 100)
        Me.btnF4.Name = "btnF4"
        Me.btnF4.Size = New System.Drawing.Size(35, 27)
        Me.btnF4.TabIndex = 17
        Me.btnF4.TabStop = False
        Me.btnF4.UseVisualStyleBackColor = False
        '
        'btnF2
        '
        Me.btnF2.BackColor = System.Drawing.Color.Black
        Me.btnF2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnF2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnF2.Image = CType(resources.GetObject("btnF2.Image"), System.Drawing.Image)
        Me.btnF2.Location = New System.Drawing.Point(44, 100)
        Me.btnF2.Name = "btnF2"
        Me.btnF2.Size = New System.Drawing.Size(35, 27)
        Me.btnF2.TabIndex = 18
        Me.btnF2.TabStop = False
        Me.btnF2.UseVisualStyleBackColor = False
        '
        'btnF3
        '
        Me.btnF3.BackColor = System.Drawing.Color.Black
        Me.btnF3.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnF3.Image = CType(resources.GetObject("btnF3.Image"), System.Drawing.Image)
        Me.btnF3.Location = New System.Drawing.Point(80, 100)
        Me.btnF3.Name = "btnF3"
        Me.btnF3.Size = New System.Drawing.Size(35, 27)
        Me.btnF3.TabIndex = 19
        Me.btnF3.TabStop = False
        Me.btnF3.UseVisualStyleBackColor = False
        '
        'btnF5
        '
        Me.btnF5.BackColor = System.Drawing.Color.Black
        Me.btnF5.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnF5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnF5.Image = CType(resources.GetObject("btnF5.Image"), System.Drawing.Image)
        Me.btnF5.Location = New System.Drawing.Point(152, 100)
        Me.btnF5.Name = "btnF5"
        Me.btnF5.Size = New System.Drawing.Size(35, 27)
        Me.btnF5.TabIndex = 20
        Me.btnF5.TabStop = False
        Me.btnF5.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Yellow
        Me.lblTitle.Location = New System.Drawing.Point(6, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(76, 13)
        Me.lblTitle.TabIndex = 21
        Me.lblTitle.Text = "PELBEZA-RPN22"
        '
        'lblCopyRight
        '
        Me.lblCopyRight.AutoSize = True
        Me.lblCopyRight.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCopyRight.ForeColor = System.Drawing.Color.Green
        Me.lblCopyRight.Location = New System.Drawing.Point(162, 307)
        Me.lblCopyRight.Name = "lblCopyRight"
        Me.lblCopyRight.Size = New System.Drawing.Size(49, 11)
        Me.lblCopyRight.TabIndex = 22
        Me.lblCopyRight.Text = "Copyright"
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblProduct.ForeColor = System.Drawing.Color.Green
        Me.lblProduct.Location = New System.Drawing.Point(6, 307)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(43, 11)
        Me.lblProduct.TabIndex = 22
        Me.lblProduct.Text = "Product"
        '
        'btnMinimise
        '
        Me.btnMinimise.Font = New System.Drawing.Font("Times New Roman", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinimise.ForeColor = System.Drawing.Color.Gray
        Me.btnMinimise.Location = New System.Drawing.Point(253, 3)
        Me.btnMinimise.Name = "btnMinimise"
        Me.btnMinimise.Size = New System.Drawing.Size(40, 12)
        Me.btnMinimise.TabIndex = 23
        Me.btnMinimise.TabStop = False
        Me.btnMinimise.UseVisualStyleBackColor = True
        '
        'btnF6
        '
        Me.btnF6.BackColor = System.Drawing.Color.Black
        Me.btnF6.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnF6.Image = CType(resources.GetObject("btnF6.Image"), System.Drawing.Image)
        Me.btnF6.Location = New System.Drawing.Point(188, 100)
        Me.btnF6.Name = "btnF6"
        Me.btnF6.Size = New System.Drawing.Size(35, 27)
        Me.btnF6.TabIndex = 25
        Me.btnF6.TabStop = False
        Me.btnF6.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Black
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.cmbRoundMode)
        Me.Panel3.Controls.Add(Me.lblMode)
        Me.Panel3.Location = New System.Drawing.Point(168, 62)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(102, 25)
        Me.Panel3.TabIndex = 26
        '
        'cmbRoundMode
        '
        Me.cmbRoundMode.BackColor = System.Drawing.Color.Black
        Me.cmbRoundMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbRoundMode.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbRoundMode.ForeColor = System.Drawing.Color.White
        Me.cmbRoundMode.FormattingEnabled = True
        Me.cmbRoundMode.Items.AddRange(New Object() {"NRM", "RND"})
        Me.cmbRoundMode.Location = New System.Drawing.Point(43, 0)
        Me.cmbRoundMode.Name = "cmbRoundMode"
        Me.cmbRoundMode.Size = New System.Drawing.Size(55, 20)
        Me.cmbRoundMode.TabIndex = 1
        Me.cmbRoundMode.TabStop = False
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblMode.ForeColor = System.Drawing.Color.White
        Me.lblMode.Location = New System.Drawing.Point(3, 4)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(36, 12)
        Me.lblMode.TabIndex = 0
        Me.lblMode.Text = "Mode"
        '
        'btnSTO
        '
        Me.btnSTO.BackColor = System.Drawing.Color.Black
        Me.btnSTO.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSTO.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnSTO.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSTO.Location = New System.Drawing.Point(265, 100)
        Me.btnSTO.Name = "btnSTO"
        Me.btnSTO.Size = New System.Drawing.Size(35, 27)
        Me.btnSTO.TabIndex = 27
        Me.btnSTO.TabStop = False
        Me.btnSTO.Text = "STO"
        Me.btnSTO.UseVisualStyleBackColor = False
        '
        'btnRCL
        '
        Me.btnRCL.BackColor = System.Drawing.Color.Black
        Me.btnRCL.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnRCL.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnRCL.Location = New System.Drawing.Point(301, 100)
        Me.btnRCL.Name = "btnRCL"
        Me.btnRCL.Size = New System.Drawing.Size(35, 27)
        Me.btnRCL.TabIndex = 27
        Me.btnRCL.TabStop = False
        Me.btnRCL.Text = "RCL"
        Me.btnRCL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRCL.UseVisualStyleBackColor = False
        '
        'btnCOPY
        '
        Me.btnCOPY.BackColor = System.Drawing.Color.Black
        Me.btnCOPY.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCOPY.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCOPY.Location = New System.Drawing.Point(281, 62)
        Me.btnCOPY.Name = "btnCOPY"
        Me.btnCOPY.Size = New System.Drawing.Size(56, 24)
        Me.btnCOPY.TabIndex = 27
        Me.btnCOPY.TabStop = False
        Me.btnCOPY.Text = "Copy"
        Me.btnCOPY.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(10, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(16, 10)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "F1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Green
        Me.Label3.Location = New System.Drawing.Point(47, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 10)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "F2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(82, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 10)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "F3"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Green
        Me.Label5.Location = New System.Drawing.Point(117, 89)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 10)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "F4"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Location = New System.Drawing.Point(153, 89)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 10)
        Me.Label6.TabIndex = 28
        Me.Label6.Text = "F5"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Green
        Me.Label7.Location = New System.Drawing.Point(189, 89)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 10)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "F6"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Green
        Me.Label8.Location = New System.Drawing.Point(225, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 10)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "F7"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(347, 325)
        Me.Controls.Add(Me.btnCOPY)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnRCL)
        Me.Controls.Add(Me.btnSTO)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnF6)
        Me.Controls.Add(Me.btnMinimise)
        Me.Controls.Add(Me.btnF7)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.lblCopyRight)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnF5)
        Me.Controls.Add(Me.btnF3)
        Me.Controls.Add(Me.btnF2)
        Me.Controls.Add(Me.btnF4)
        Me.Controls.Add(Me.btnF1)
        Me.Controls.Add(Me.KeyPad3)
        Me.Controls.Add(Me.KeyPad2)
        Me.Controls.Add(Me.KeyPad1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnOFF)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "PELBEZA-RPN22"
        Me.TopMost = True
        CType(Me.DecSpace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.KeyPad1.ResumeLayout(False)
        Me.KeyPad2.ResumeLayout(False)
        Me.KeyPad3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOFF As System.Windows.Forms.Button
    Friend WithEvents DecSpace As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents InputBuffer As System.Windows.Forms.TextBox
    Friend WithEvents Display As System.Windows.Forms.Label
    Friend WithEvents cmbDisplayMode As System.Windows.Forms.ComboBox
    Friend WithEvents btnLastX As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents KeyPad1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnKey0 As System.Windows.Forms.Button
    Friend WithEvents btnKey9 As System.Windows.Forms.Button
    Friend WithEvents btnKey6 As System.Windows.Forms.Button
    Friend WithEvents btnKey3 As System.Windows.Forms.Button
    Friend WithEvents btnKey8 As System.Windows.Forms.Button
    Friend WithEvents btnKey5 As System.Windows.Forms.Button
    Friend WithEvents btnKey2 As System.Windows.Forms.Button
    Friend WithEvents btnKeyDec As System.Windows.Forms.Button
    Friend WithEvents btnKey7 As System.Windows.Forms.Button
    Friend WithEvents btnKey4 As System.Windows.Forms.Button
    Friend WithEvents btnKey1 As System.Windows.Forms.Button
    Friend WithEvents btnKeyPad As System.Windows.Forms.Button
    Friend WithEvents KeyPad2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDivide As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnSubtract As System.Windows.Forms.Button
    Friend WithEvents btnMultiply As System.Windows.Forms.Button
    Friend WithEvents btnKey000 As System.Windows.Forms.Button
    Friend WithEvents KeyPad3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnEnter As System.Windows.Forms.Button
    Friend WithEvents btnBackSpace As System.Windows.Forms.Button
    Friend WithEvents btnSignChange As System.Windows.Forms.Button
    Friend WithEvents btnExp As System.Windows.Forms.Button
    Friend WithEvents btnF7 As System.Windows.Forms.Button
    Friend WithEvents btnRollDown As System.Windows.Forms.Button
    Friend WithEvents btnRollUp As System.Windows.Forms.Button
    Friend WithEvents btnF1 As System.Windows.Forms.Button
    Friend WithEvents btnF4 As System.Windows.Forms.Button
    Friend WithEvents btnF2 As System.Windows.Forms.Button
    Friend WithEvents btnF3 As System.Windows.Forms.Button
    Friend WithEvents btnF5 As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblCopyRight As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents btnMinimise As System.Windows.Forms.Button
    Friend WithEvents btnF6 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmbRoundMode As System.Windows.Forms.ComboBox
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ImageList3 As System.Windows.Forms.ImageList
    Friend WithEvents btnSTO As System.Windows.Forms.Button
    Friend WithEvents btnShowReg As System.Windows.Forms.Button
    Friend WithEvents btnRCL As System.Windows.Forms.Button
    Friend WithEvents btnCOPY As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtData As System.Windows.Forms.TextBox

End Class
