<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dialog2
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitleMemory = New System.Windows.Forms.Label
        Me.lblTitleT = New System.Windows.Forms.Label
        Me.lblRegTval = New System.Windows.Forms.Label
        Me.lblTitleZ = New System.Windows.Forms.Label
        Me.lblRegZval = New System.Windows.Forms.Label
        Me.lblRegYval = New System.Windows.Forms.Label
        Me.lblTitleY = New System.Windows.Forms.Label
        Me.lblRegXval = New System.Windows.Forms.Label
        Me.lblTitleX = New System.Windows.Forms.Label
        Me.lblNoteBook = New System.Windows.Forms.Label
        Me.lblTitleLastX = New System.Windows.Forms.Label
        Me.lblLastXval = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblTitleMemory
        '
        Me.lblTitleMemory.AutoSize = True
        Me.lblTitleMemory.BackColor = System.Drawing.Color.Black
        Me.lblTitleMemory.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitleMemory.ForeColor = System.Drawing.Color.White
        Me.lblTitleMemory.Location = New System.Drawing.Point(15, 33)
        Me.lblTitleMemory.Name = "lblTitleMemory"
        Me.lblTitleMemory.Size = New System.Drawing.Size(41, 12)
        Me.lblTitleMemory.TabIndex = 25
        Me.lblTitleMemory.Text = "T Reg"
        Me.lblTitleMemory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitleT
        '
        Me.lblTitleT.BackColor = System.Drawing.Color.Black
        Me.lblTitleT.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitleT.ForeColor = System.Drawing.Color.White
        Me.lblTitleT.Location = New System.Drawing.Point(12, 11)
        Me.lblTitleT.Name = "lblTitleT"
        Me.lblTitleT.Size = New System.Drawing.Size(44, 15)
        Me.lblTitleT.TabIndex = 22
        Me.lblTitleT.Text = "T"
        Me.lblTitleT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRegTval
        '
        Me.lblRegTval.BackColor = System.Drawing.Color.Black
        Me.lblRegTval.Font = New System.Drawing.Font("MS Reference Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegTval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRegTval.Location = New System.Drawing.Point(59, 27)
        Me.lblRegTval.Name = "lblRegTval"
        Me.lblRegTval.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblRegTval.Size = New System.Drawing.Size(262, 22)
        Me.lblRegTval.TabIndex = 23
        Me.lblRegTval.Text = "12,345,678,901,234,567,890"
        Me.lblRegTval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitleZ
        '
        Me.lblTitleZ.BackColor = System.Drawing.Color.Black
        Me.lblTitleZ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitleZ.ForeColor = System.Drawing.Color.White
        Me.lblTitleZ.Location = New System.Drawing.Point(12, 49)
        Me.lblTitleZ.Name = "lblTitleZ"
        Me.lblTitleZ.Size = New System.Drawing.Size(44, 15)
        Me.lblTitleZ.TabIndex = 24
        Me.lblTitleZ.Text = "Z"
        Me.lblTitleZ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRegZval
        '
        Me.lblRegZval.BackColor = System.Drawing.Color.Black
        Me.lblRegZval.Font = New System.Drawing.Font("MS Reference Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegZval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRegZval.Location = New System.Drawing.Point(59, 64)
        Me.lblRegZval.Name = "lblRegZval"
        Me.lblRegZval.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblRegZval.Size = New System.Drawing.Size(262, 22)
        Me.lblRegZval.TabIndex = 25
        Me.lblRegZval.Text = "12,345,678,901,234,567,890"
        Me.lblRegZval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRegYval
        '
        Me.lblRegYval.BackColor = System.Drawing.Color.Black
        Me.lblRegYval.Font = New System.Drawing.Font("MS Reference Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegYval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRegYval.Location = New System.Drawing.Point(59, 96)
        Me.lblRegYval.Name = "lblRegYval"
        Me.lblRegYval.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblRegYval.Size = New System.Drawing.Size(262, 22)
        Me.lblRegYval.TabIndex = 27
        Me.lblRegYval.Text = "12,345,678,901,234,567,890"
        Me.lblRegYval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitleY
        '
        Me.lblTitleY.BackColor = System.Drawing.Color.Black
        Me.lblTitleY.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitleY.ForeColor = System.Drawing.Color.White
        Me.lblTitleY.Location = New System.Drawing.Point(12, 81)
        Me.lblTitleY.Name = "lblTitleY"
        Me.lblTitleY.Size = New System.Drawing.Size(44, 15)
        Me.lblTitleY.TabIndex = 26
        Me.lblTitleY.Text = "Y"
        Me.lblTitleY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRegXval
        '
        Me.lblRegXval.BackColor = System.Drawing.Color.Black
        Me.lblRegXval.Font = New System.Drawing.Font("MS Reference Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegXval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblRegXval.Location = New System.Drawing.Point(59, 128)
        Me.lblRegXval.Name = "lblRegXval"
        Me.lblRegXval.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblRegXval.Size = New System.Drawing.Size(262, 22)
        Me.lblRegXval.TabIndex = 29
        Me.lblRegXval.Text = "12,345,678,901,234,567,890"
        Me.lblRegXval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitleX
        '
        Me.lblTitleX.BackColor = System.Drawing.Color.Black
        Me.lblTitleX.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitleX.ForeColor = System.Drawing.Color.White
        Me.lblTitleX.Location = New System.Drawing.Point(12, 113)
        Me.lblTitleX.Name = "lblTitleX"
        Me.lblTitleX.Size = New System.Drawing.Size(44, 15)
        Me.lblTitleX.TabIndex = 28
        Me.lblTitleX.Text = "X"
        Me.lblTitleX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNoteBook
        '
        Me.lblNoteBook.BackColor = System.Drawing.Color.Black
        Me.lblNoteBook.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNoteBook.Location = New System.Drawing.Point(10, 8)
        Me.lblNoteBook.Name = "lblNoteBook"
        Me.lblNoteBook.Size = New System.Drawing.Size(332, 165)
        Me.lblNoteBook.TabIndex = 26
        '
        'lblTitleLastX
        '
        Me.lblTitleLastX.BackColor = System.Drawing.Color.Black
        Me.lblTitleLastX.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTitleLastX.ForeColor = System.Drawing.Color.White
        Me.lblTitleLastX.Location = New System.Drawing.Point(12, 145)
        Me.lblTitleLastX.Name = "lblTitleLastX"
        Me.lblTitleLastX.Size = New System.Drawing.Size(44, 15)
        Me.lblTitleLastX.TabIndex = 30
        Me.lblTitleLastX.Text = "LastX"
        Me.lblTitleLastX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLastXval
        '
        Me.lblLastXval.BackColor = System.Drawing.Color.Black
        Me.lblLastXval.Font = New System.Drawing.Font("MS Reference Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastXval.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblLastXval.Location = New System.Drawing.Point(60, 160)
        Me.lblLastXval.Name = "lblLastXval"
        Me.lblLastXval.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lblLastXval.Size = New System.Drawing.Size(262, 22)
        Me.lblLastXval.TabIndex = 31
        Me.lblLastXval.Text = "12,345,678,901,234,567,890"
        Me.lblLastXval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Dialog2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(347, 181)
        Me.Controls.Add(Me.lblLastXval)
        Me.Controls.Add(Me.lblTitleLastX)
        Me.Controls.Add(Me.lblNoteBook)
        Me.Controls.Add(Me.lblRegXval)
        Me.Controls.Add(Me.lblTitleX)
        Me.Controls.Add(Me.lblRegYval)
        Me.Controls.Add(Me.lblTitleY)
        Me.Controls.Add(Me.lblRegZval)
        Me.Controls.Add(Me.lblTitleZ)
        Me.Controls.Add(Me.lblRegTval)
        Me.Controls.Add(Me.lblTitleT)
        Me.Controls.Add(Me.lblTitleMemory)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(6, 5, 6, 5)
        Me.Name = "Dialog2"
        Me.Text = "Register View"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitleMemory As System.Windows.Forms.Label
    Friend WithEvents lblTitleT As System.Windows.Forms.Label
    Friend WithEvents lblTitleZ As System.Windows.Forms.Label
    Friend WithEvents lblTitleY As System.Windows.Forms.Label
    Friend WithEvents lblTitleX As System.Windows.Forms.Label
    Friend WithEvents lblNoteBook As System.Windows.Forms.Label
    Friend WithEvents lblTitleLastX As System.Windows.Forms.Label
End Class
