<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Calculator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Calculator))
        Me.btnPlus = New System.Windows.Forms.Button()
        Me.btnMinus = New System.Windows.Forms.Button()
        Me.btnMult = New System.Windows.Forms.Button()
        Me.btnDivide = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.btnIntDivide = New System.Windows.Forms.Button()
        Me.btnSqrt = New System.Windows.Forms.Button()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.btn4 = New System.Windows.Forms.Button()
        Me.btn5 = New System.Windows.Forms.Button()
        Me.btn6 = New System.Windows.Forms.Button()
        Me.btn7 = New System.Windows.Forms.Button()
        Me.btn8 = New System.Windows.Forms.Button()
        Me.btn9 = New System.Windows.Forms.Button()
        Me.btnDec = New System.Windows.Forms.Button()
        Me.btn0 = New System.Windows.Forms.Button()
        Me.btnC = New System.Windows.Forms.Button()
        Me.btnCE = New System.Windows.Forms.Button()
        Me.btnMod = New System.Windows.Forms.Button()
        Me.MemStat = New System.Windows.Forms.Label()
        Me.memAdd = New System.Windows.Forms.Button()
        Me.MemMinus = New System.Windows.Forms.Button()
        Me.memre = New System.Windows.Forms.Button()
        Me.memclear = New System.Windows.Forms.Button()
        Me.plumin = New System.Windows.Forms.Button()
        Me.btnEquals = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPlus
        '
        Me.btnPlus.Location = New System.Drawing.Point(176, 72)
        Me.btnPlus.Name = "btnPlus"
        Me.btnPlus.Size = New System.Drawing.Size(46, 32)
        Me.btnPlus.TabIndex = 0
        Me.btnPlus.Text = "+"
        Me.btnPlus.UseVisualStyleBackColor = True
        '
        'btnMinus
        '
        Me.btnMinus.Location = New System.Drawing.Point(176, 110)
        Me.btnMinus.Name = "btnMinus"
        Me.btnMinus.Size = New System.Drawing.Size(46, 31)
        Me.btnMinus.TabIndex = 1
        Me.btnMinus.Text = "-"
        Me.btnMinus.UseVisualStyleBackColor = True
        '
        'btnMult
        '
        Me.btnMult.Location = New System.Drawing.Point(176, 149)
        Me.btnMult.Name = "btnMult"
        Me.btnMult.Size = New System.Drawing.Size(46, 31)
        Me.btnMult.TabIndex = 1
        Me.btnMult.Text = "X"
        Me.btnMult.UseVisualStyleBackColor = True
        '
        'btnDivide
        '
        Me.btnDivide.Location = New System.Drawing.Point(176, 184)
        Me.btnDivide.Name = "btnDivide"
        Me.btnDivide.Size = New System.Drawing.Size(46, 34)
        Me.btnDivide.TabIndex = 2
        Me.btnDivide.Text = "/"
        Me.btnDivide.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Arial Narrow", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 25)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(313, 41)
        Me.TextBox1.TabIndex = 3
        Me.TextBox1.Text = "0"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnIntDivide
        '
        Me.btnIntDivide.Location = New System.Drawing.Point(280, 73)
        Me.btnIntDivide.Name = "btnIntDivide"
        Me.btnIntDivide.Size = New System.Drawing.Size(45, 32)
        Me.btnIntDivide.TabIndex = 4
        Me.btnIntDivide.Text = "\"
        Me.btnIntDivide.UseVisualStyleBackColor = True
        '
        'btnSqrt
        '
        Me.btnSqrt.Location = New System.Drawing.Point(176, 224)
        Me.btnSqrt.Name = "btnSqrt"
        Me.btnSqrt.Size = New System.Drawing.Size(46, 31)
        Me.btnSqrt.TabIndex = 5
        Me.btnSqrt.Text = "SQRT"
        Me.btnSqrt.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(12, 110)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(47, 32)
        Me.btn1.TabIndex = 6
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(65, 110)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(45, 32)
        Me.btn2.TabIndex = 7
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(116, 110)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(45, 32)
        Me.btn3.TabIndex = 8
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Location = New System.Drawing.Point(12, 148)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(47, 31)
        Me.btn4.TabIndex = 9
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Location = New System.Drawing.Point(65, 148)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(45, 31)
        Me.btn5.TabIndex = 10
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Location = New System.Drawing.Point(116, 148)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(45, 31)
        Me.btn6.TabIndex = 11
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Location = New System.Drawing.Point(12, 185)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(47, 34)
        Me.btn7.TabIndex = 12
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Location = New System.Drawing.Point(65, 185)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(45, 34)
        Me.btn8.TabIndex = 13
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Location = New System.Drawing.Point(116, 185)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(45, 34)
        Me.btn9.TabIndex = 14
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btnDec
        '
        Me.btnDec.Location = New System.Drawing.Point(116, 224)
        Me.btnDec.Name = "btnDec"
        Me.btnDec.Size = New System.Drawing.Size(45, 30)
        Me.btnDec.TabIndex = 15
        Me.btnDec.Text = "."
        Me.btnDec.UseVisualStyleBackColor = True
        '
        'btn0
        '
        Me.btn0.Location = New System.Drawing.Point(12, 224)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(98, 30)
        Me.btn0.TabIndex = 16
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btnC
        '
        Me.btnC.Location = New System.Drawing.Point(88, 72)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(73, 35)
        Me.btnC.TabIndex = 17
        Me.btnC.Text = "C"
        Me.btnC.UseVisualStyleBackColor = True
        '
        'btnCE
        '
        Me.btnCE.Location = New System.Drawing.Point(13, 71)
        Me.btnCE.Name = "btnCE"
        Me.btnCE.Size = New System.Drawing.Size(69, 36)
        Me.btnCE.TabIndex = 18
        Me.btnCE.Text = "CE"
        Me.btnCE.UseVisualStyleBackColor = True
        '
        'btnMod
        '
        Me.btnMod.Location = New System.Drawing.Point(228, 224)
        Me.btnMod.Name = "btnMod"
        Me.btnMod.Size = New System.Drawing.Size(46, 32)
        Me.btnMod.TabIndex = 19
        Me.btnMod.Text = "mod"
        Me.btnMod.UseVisualStyleBackColor = True
        '
        'MemStat
        '
        Me.MemStat.AutoSize = True
        Me.MemStat.Location = New System.Drawing.Point(12, 9)
        Me.MemStat.Name = "MemStat"
        Me.MemStat.Size = New System.Drawing.Size(0, 13)
        Me.MemStat.TabIndex = 20
        '
        'memAdd
        '
        Me.memAdd.Location = New System.Drawing.Point(228, 73)
        Me.memAdd.Name = "memAdd"
        Me.memAdd.Size = New System.Drawing.Size(46, 31)
        Me.memAdd.TabIndex = 21
        Me.memAdd.Text = "M+"
        Me.memAdd.UseVisualStyleBackColor = True
        '
        'MemMinus
        '
        Me.MemMinus.Location = New System.Drawing.Point(228, 110)
        Me.MemMinus.Name = "MemMinus"
        Me.MemMinus.Size = New System.Drawing.Size(46, 31)
        Me.MemMinus.TabIndex = 22
        Me.MemMinus.Text = "M-"
        Me.MemMinus.UseVisualStyleBackColor = True
        '
        'memre
        '
        Me.memre.Location = New System.Drawing.Point(229, 149)
        Me.memre.Name = "memre"
        Me.memre.Size = New System.Drawing.Size(46, 31)
        Me.memre.TabIndex = 23
        Me.memre.Text = "MR"
        Me.memre.UseVisualStyleBackColor = True
        '
        'memclear
        '
        Me.memclear.Location = New System.Drawing.Point(229, 184)
        Me.memclear.Name = "memclear"
        Me.memclear.Size = New System.Drawing.Size(46, 33)
        Me.memclear.TabIndex = 24
        Me.memclear.Text = "MC"
        Me.memclear.UseVisualStyleBackColor = True
        '
        'plumin
        '
        Me.plumin.Location = New System.Drawing.Point(280, 110)
        Me.plumin.Name = "plumin"
        Me.plumin.Size = New System.Drawing.Size(46, 30)
        Me.plumin.TabIndex = 25
        Me.plumin.Text = "+/-"
        Me.plumin.UseVisualStyleBackColor = True
        '
        'btnEquals
        '
        Me.btnEquals.Location = New System.Drawing.Point(281, 149)
        Me.btnEquals.Name = "btnEquals"
        Me.btnEquals.Size = New System.Drawing.Size(46, 105)
        Me.btnEquals.TabIndex = 26
        Me.btnEquals.Text = "="
        Me.btnEquals.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(13, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(321, 18)
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'Calculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(336, 273)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnEquals)
        Me.Controls.Add(Me.plumin)
        Me.Controls.Add(Me.memclear)
        Me.Controls.Add(Me.memre)
        Me.Controls.Add(Me.MemMinus)
        Me.Controls.Add(Me.memAdd)
        Me.Controls.Add(Me.MemStat)
        Me.Controls.Add(Me.btnMod)
        Me.Controls.Add(Me.btnCE)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btnDec)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btnSqrt)
        Me.Controls.Add(Me.btnIntDivide)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.btnDivide)
        Me.Controls.Add(Me.btnMult)
        Me.Controls.Add(Me.btnMinus)
        Me.Controls.Add(Me.btnPlus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Calculator"
        Me.ShowIcon = False
        Me.Text = "Calculator"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPlus As System.Windows.Forms.Button
    Friend WithEvents btnMinus As System.Windows.Forms.Button
    Friend WithEvents btnMult As System.Windows.Forms.Button
    Friend WithEvents btnDivide As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents btnIntDivide As System.Windows.Forms.Button
    Friend WithEvents btnSqrt As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btnDec As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btnC As System.Windows.Forms.Button
    Friend WithEvents btnCE As System.Windows.Forms.Button
    Friend WithEvents btnMod As System.Windows.Forms.Button
    Friend WithEvents MemStat As System.Windows.Forms.Label
    Friend WithEvents memAdd As System.Windows.Forms.Button
    Friend WithEvents MemMinus As System.Windows.Forms.Button
    Friend WithEvents memre As System.Windows.Forms.Button
    Friend WithEvents memclear As System.Windows.Forms.Button
    Friend WithEvents plumin As System.Windows.Forms.Button
    Friend WithEvents btnEquals As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
