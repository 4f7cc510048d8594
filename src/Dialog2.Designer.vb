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

    'Required by Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblRegT = New System.Windows.Forms.Label
        Me.lblRegTval = New System.Windows.Forms.Label
        Me.lblRegZ = New System.Windows.Forms.Label
        Me.lblRegY = New System.Windows.Forms.Label
        Me.lblRegX = New System.Windows.Forms.Label
        Me.lblLastX = New System.Windows.Forms.Label
        Me.lblRegZval = New System.Windows.Forms.Label
        Me.lblRegYval = New System.Windows.Forms.Label
        Me.lblRegXval = New System.Windows.Forms.Label
        Me.lblLastXval = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblRegT
        '
        Me.lblRegT.AutoSize = True
        Me.lblRegT.BackColor = System.Drawing.Color.Green
        Me.lblRegT.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegT.ForeColor = System.Drawing.Color.White
        Me.lblRegT.Location = New System.Drawing.Point(12, 16)
        Me.lblRegT.Name = "lblRegT"
        Me.lblRegT.Size = New System.Drawing.Size(29, 13)
        Me.lblRegT.TabIndex = 1
        Me.lblRegT.Text = "T ="
        '
        'lblRegTval
        '
        Me.lblRegTval.BackColor = System.Drawing.Color.Green
        Me.lblRegTval.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegTval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRegTval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegTval.ForeColor = System.Drawing.Color.White
        Me.lblRegTval.Location = New System.Drawing.Point(7, 9)
        Me.lblRegTval.Name = "lblRegTval"
        Me.lblRegTval.Size = New System.Drawing.Size(328, 29)
        Me.lblRegTval.TabIndex = 2
        Me.lblRegTval.Text = "RegT Value"
        Me.lblRegTval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRegZ
        '
        Me.lblRegZ.AutoSize = True
        Me.lblRegZ.BackColor = System.Drawing.Color.Green
        Me.lblRegZ.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegZ.ForeColor = System.Drawing.Color.White
        Me.lblRegZ.Location = New System.Drawing.Point(12, 49)
        Me.lblRegZ.Name = "lblRegZ"
        Me.lblRegZ.Size = New System.Drawing.Size(33, 13)
        Me.lblRegZ.TabIndex = 3
        Me.lblRegZ.Text = "Z = "
        '
        'lblRegY
        '
        Me.lblRegY.AutoSize = True
        Me.lblRegY.BackColor = System.Drawing.Color.Green
        Me.lblRegY.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegY.ForeColor = System.Drawing.Color.White
        Me.lblRegY.Location = New System.Drawing.Point(12, 82)
        Me.lblRegY.Name = "lblRegY"
        Me.lblRegY.Size = New System.Drawing.Size(29, 13)
        Me.lblRegY.TabIndex = 4
        Me.lblRegY.Text = "Y ="
        '
        'lblRegX
        '
        Me.lblRegX.AutoSize = True
        Me.lblRegX.BackColor = System.Drawing.Color.Green
        Me.lblRegX.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegX.ForeColor = System.Drawing.Color.Yellow
        Me.lblRegX.Location = New System.Drawing.Point(12, 115)
        Me.lblRegX.Name = "lblRegX"
        Me.lblRegX.Size = New System.Drawing.Size(29, 13)
        Me.lblRegX.TabIndex = 5
        Me.lblRegX.Text = "X ="
        '
        'lblLastX
        '
        Me.lblLastX.AutoSize = True
        Me.lblLastX.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLastX.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLastX.ForeColor = System.Drawing.Color.Silver
        Me.lblLastX.Location = New System.Drawing.Point(12, 148)
        Me.lblLastX.Name = "lblLastX"
        Me.lblLastX.Size = New System.Drawing.Size(62, 13)
        Me.lblLastX.TabIndex = 6
        Me.lblLastX.Text = "Last X ="
        '
        'lblRegZval
        '
        Me.lblRegZval.BackColor = System.Drawing.Color.Green
        Me.lblRegZval.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegZval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRegZval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegZval.ForeColor = System.Drawing.Color.White
        Me.lblRegZval.Location = New System.Drawing.Point(7, 42)
        Me.lblRegZval.Name = "lblRegZval"
        Me.lblRegZval.Size = New System.Drawing.Size(328, 29)
        Me.lblRegZval.TabIndex = 7
        Me.lblRegZval.Text = "RegZ Value"
        Me.lblRegZval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRegYval
        '
        Me.lblRegYval.BackColor = System.Drawing.Color.Green
        Me.lblRegYval.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegYval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRegYval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegYval.ForeColor = System.Drawing.Color.White
        Me.lblRegYval.Location = New System.Drawing.Point(7, 75)
        Me.lblRegYval.Name = "lblRegYval"
        Me.lblRegYval.Size = New System.Drawing.Size(328, 29)
        Me.lblRegYval.TabIndex = 8
        Me.lblRegYval.Text = "RegY Value"
        Me.lblRegYval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRegXval
        '
        Me.lblRegXval.BackColor = System.Drawing.Color.Green
        Me.lblRegXval.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegXval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblRegXval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegXval.ForeColor = System.Drawing.Color.Yellow
        Me.lblRegXval.Location = New System.Drawing.Point(7, 108)
        Me.lblRegXval.Name = "lblRegXval"
        Me.lblRegXval.Size = New System.Drawing.Size(328, 29)
        Me.lblRegXval.TabIndex = 9
        Me.lblRegXval.Text = "RegX Value"
        Me.lblRegXval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastXval
        '
        Me.lblLastXval.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLastXval.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastXval.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLastXval.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLastXval.ForeColor = System.Drawing.Color.Silver
        Me.lblLastXval.Location = New System.Drawing.Point(7, 141)
        Me.lblLastXval.Name = "lblLastXval"
        Me.lblLastXval.Size = New System.Drawing.Size(328, 29)
        Me.lblLastXval.TabIndex = 10
        Me.lblLastXval.Text = "LastX Value"
        Me.lblLastXval.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Dialog2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(347, 179)
        Me.Controls.Add(Me.lblLastX)
        Me.Controls.Add(Me.lblRegX)
        Me.Controls.Add(Me.lblRegY)
        Me.Controls.Add(Me.lblRegZ)
        Me.Controls.Add(Me.lblRegT)
        Me.Controls.Add(Me.lblRegTval)
        Me.Controls.Add(Me.lblLastXval)
        Me.Controls.Add(Me.lblRegXval)
        Me.Controls.Add(Me.lblRegYval)
        Me.Controls.Add(Me.lblRegZval)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Dialog2"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Register Values"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblRegT As System.Windows.Forms.Label
    Friend WithEvents lblRegTval As System.Windows.Forms.Label
    Friend WithEvents lblRegZ As System.Windows.Forms.Label
    Friend WithEvents lblRegY As System.Windows.Forms.Label
    Friend WithEvents lblRegX As System.Windows.Forms.Label
    Friend WithEvents lblLastX As System.Windows.Forms.Label
    Friend WithEvents lblRegZval As System.Windows.Forms.Label
    Friend WithEvents lblRegYval As System.Windows.Forms.Label
    Friend WithEvents lblRegXval As System.Windows.Forms.Label
    Friend WithEvents lblLastXval As System.Windows.Forms.Label
End Class
