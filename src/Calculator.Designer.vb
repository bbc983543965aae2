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
        Me.btnMC = New System.Windows.Forms.Button
        Me.txtCal = New System.Windows.Forms.TextBox
        Me.btnMR = New System.Windows.Forms.Button
        Me.btnMS = New System.Windows.Forms.Button
        Me.btnC = New System.Windows.Forms.Button
        Me.btn7 = New System.Windows.Forms.Button
        Me.btn8 = New System.Windows.Forms.Button
        Me.btn9 = New System.Windows.Forms.Button
        Me.btnDiv = New System.Windows.Forms.Button
        Me.btn5 = New System.Windows.Forms.Button
        Me.btn4 = New System.Windows.Forms.Button
        Me.btn2 = New System.Windows.Forms.Button
        Me.btn6 = New System.Windows.Forms.Button
        Me.btn1 = New System.Windows.Forms.Button
        Me.btn3 = New System.Windows.Forms.Button
        Me.btnMul = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btn0 = New System.Windows.Forms.Button
        Me.btnEqual = New System.Windows.Forms.Button
        Me.btnSub = New System.Windows.Forms.Button
        Me.btnSep = New System.Windows.Forms.Button
        Me.chkDD = New System.Windows.Forms.CheckBox
        Me.chkHH = New System.Windows.Forms.CheckBox
        Me.chkMM = New System.Windows.Forms.CheckBox
        Me.chkSS = New System.Windows.Forms.CheckBox
        Me.lblFormat = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'btnMC
        '
        Me.btnMC.Location = New System.Drawing.Point(10, 107)
        Me.btnMC.Name = "btnMC"
        Me.btnMC.Size = New System.Drawing.Size(88, 56)
        Me.btnMC.TabIndex = 0
        Me.btnMC.TabStop = False
        Me.btnMC.Text = "MC"
        Me.btnMC.UseVisualStyleBackColor = True
        '
        'txtCal
        '
        Me.txtCal.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!)
        Me.txtCal.Location = New System.Drawing.Point(10, 25)
        Me.txtCal.Name = "txtCal"
        Me.txtCal.ReadOnly = True
        Me.txtCal.Size = New System.Drawing.Size(370, 44)
        Me.txtCal.TabIndex = 1
        Me.txtCal.TabStop = False
        Me.txtCal.Text = "22:22:22:22"
        Me.txtCal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnMR
        '
        Me.btnMR.Location = New System.Drawing.Point(104, 107)
        Me.btnMR.Name = "btnMR"
        Me.btnMR.Size = New System.Drawing.Size(88, 56)
        Me.btnMR.TabIndex = 2
        Me.btnMR.TabStop = False
        Me.btnMR.Text = "MR"
        Me.btnMR.UseVisualStyleBackColor = True
        '
        'btnMS
        '
        Me.btnMS.Location = New System.Drawing.Point(198, 107)
        Me.btnMS.Name = "btnMS"
        Me.btnMS.Size = New System.Drawing.Size(88, 56)
        Me.btnMS.TabIndex = 3
        Me.btnMS.TabStop = False
        Me.btnMS.Text = "MS"
        Me.btnMS.UseVisualStyleBackColor = True
        '
        'btnC
        '
        Me.btnC.Location = New System.Drawing.Point(292, 107)
        Me.btnC.Name = "btnC"
        Me.btnC.Size = New System.Drawing.Size(88, 56)
        Me.btnC.TabIndex = 4
        Me.btnC.TabStop = False
        Me.btnC.Text = "C"
        Me.btnC.UseVisualStyleBackColor = True
        '
        'btn7
        '
        Me.btn7.Location = New System.Drawing.Point(10, 169)
        Me.btn7.Name = "btn7"
        Me.btn7.Size = New System.Drawing.Size(88, 56)
        Me.btn7.TabIndex = 5
        Me.btn7.TabStop = False
        Me.btn7.Text = "7"
        Me.btn7.UseVisualStyleBackColor = True
        '
        'btn8
        '
        Me.btn8.Location = New System.Drawing.Point(104, 169)
        Me.btn8.Name = "btn8"
        Me.btn8.Size = New System.Drawing.Size(88, 56)
        Me.btn8.TabIndex = 6
        Me.btn8.TabStop = False
        Me.btn8.Text = "8"
        Me.btn8.UseVisualStyleBackColor = True
        '
        'btn9
        '
        Me.btn9.Location = New System.Drawing.Point(198, 169)
        Me.btn9.Name = "btn9"
        Me.btn9.Size = New System.Drawing.Size(88, 56)
        Me.btn9.TabIndex = 7
        Me.btn9.TabStop = False
        Me.btn9.Text = "9"
        Me.btn9.UseVisualStyleBackColor = True
        '
        'btnDiv
        '
        Me.btnDiv.Location = New System.Drawing.Point(292, 169)
        Me.btnDiv.Name = "btnDiv"
        Me.btnDiv.Size = New System.Drawing.Size(88, 56)
        Me.btnDiv.TabIndex = 8
        Me.btnDiv.TabStop = False
        Me.btnDiv.Text = "/"
        Me.btnDiv.UseVisualStyleBackColor = True
        '
        'btn5
        '
        Me.btn5.Location = New System.Drawing.Point(104, 231)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(88, 56)
        Me.btn5.TabIndex = 9
        Me.btn5.TabStop = False
        Me.btn5.Text = "5"
        Me.btn5.UseVisualStyleBackColor = True
        '
        'btn4
        '
        Me.btn4.Location = New System.Drawing.Point(10, 231)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(88, 56)
        Me.btn4.TabIndex = 10
        Me.btn4.TabStop = False
        Me.btn4.Text = "4"
        Me.btn4.UseVisualStyleBackColor = True
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(104, 293)
        Me.btn2.Name = "btn2"
        Me.btn2.Size = New System.Drawing.Size(88, 56)
        Me.btn2.TabIndex = 11
        Me.btn2.TabStop = False
        Me.btn2.Text = "2"
        Me.btn2.UseVisualStyleBackColor = True
        '
        'btn6
        '
        Me.btn6.Location = New System.Drawing.Point(198, 231)
        Me.btn6.Name = "btn6"
        Me.btn6.Size = New System.Drawing.Size(88, 56)
        Me.btn6.TabIndex = 12
        Me.btn6.TabStop = False
        Me.btn6.Text = "6"
        Me.btn6.UseVisualStyleBackColor = True
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(10, 293)
        Me.btn1.Name = "btn1"
        Me.btn1.Size = New System.Drawing.Size(88, 56)
        Me.btn1.TabIndex = 13
        Me.btn1.TabStop = False
        Me.btn1.Text = "1"
        Me.btn1.UseVisualStyleBackColor = True
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(198, 293)
        Me.btn3.Name = "btn3"
        Me.btn3.Size = New System.Drawing.Size(88, 56)
        Me.btn3.TabIndex = 14
        Me.btn3.TabStop = False
        Me.btn3.Text = "3"
        Me.btn3.UseVisualStyleBackColor = True
        '
        'btnMul
        '
        Me.btnMul.Location = New System.Drawing.Point(292, 231)
        Me.btnMul.Name = "btnMul"
        Me.btnMul.Size = New System.Drawing.Size(88, 56)
        Me.btnMul.TabIndex = 15
        Me.btnMul.TabStop = False
        Me.btnMul.Text = "*"
        Me.btnMul.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(292, 293)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(88, 56)
        Me.btnAdd.TabIndex = 16
        Me.btnAdd.TabStop = False
        Me.btnAdd.Text = "+"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'btn0
        '
        Me.btn0.Location = New System.Drawing.Point(104, 355)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(88, 56)
        Me.btn0.TabIndex = 17
        Me.btn0.TabStop = False
        Me.btn0.Text = "0"
        Me.btn0.UseVisualStyleBackColor = True
        '
        'btnEqual
        '
        Me.btnEqual.Location = New System.Drawing.Point(198, 355)
        Me.btnEqual.Name = "btnEqual"
        Me.btnEqual.Size = New System.Drawing.Size(88, 56)
        Me.btnEqual.TabIndex = 0
        Me.btnEqual.TabStop = False
        Me.btnEqual.Text = "="
        Me.btnEqual.UseVisualStyleBackColor = True
        '
        'btnSub
        '
        Me.btnSub.Location = New System.Drawing.Point(292, 355)
        Me.btnSub.Name = "btnSub"
        Me.btnSub.Size = New System.Drawing.Size(88, 56)
        Me.btnSub.TabIndex = 19
        Me.btnSub.TabStop = False
        Me.btnSub.Text = "-"
        Me.btnSub.UseVisualStyleBackColor = True
        '
        'btnSep
        '
        Me.btnSep.Location = New System.Drawing.Point(10, 355)
        Me.btnSep.Name = "btnSep"
        Me.btnSep.Size = New System.Drawing.Size(88, 56)
        Me.btnSep.TabIndex = 20
        Me.btnSep.TabStop = False
        Me.btnSep.Text = ":"
        Me.btnSep.UseVisualStyleBackColor = True
        '
        'chkDD
        '
        Me.chkDD.AutoSize = True
        Me.chkDD.Checked = True
        Me.chkDD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.chkDD.Location = New System.Drawing.Point(10, 75)
        Me.chkDD.Name = "chkDD"
        Me.chkDD.Size = New System.Drawing.Size(63, 30)
        Me.chkDD.TabIndex = 21
        Me.chkDD.TabStop = False
        Me.chkDD.Text = "DD"
        Me.chkDD.UseVisualStyleBackColor = True
        '
        'chkHH
        '
        Me.chkHH.AutoSize = True
        Me.chkHH.Checked = True
        Me.chkHH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHH.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.chkHH.Location = New System.Drawing.Point(110, 75)
        Me.chkHH.Name = "chkHH"
        Me.chkHH.Size = New System.Drawing.Size(63, 30)
        Me.chkHH.TabIndex = 22
        Me.chkHH.TabStop = False
        Me.chkHH.Text = "HH"
        Me.chkHH.UseVisualStyleBackColor = True
        '
        'chkMM
        '
        Me.chkMM.AutoSize = True
        Me.chkMM.Checked = True
        Me.chkMM.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.chkMM.Location = New System.Drawing.Point(210, 75)
        Me.chkMM.Name = "chkMM"
        Me.chkMM.Size = New System.Drawing.Size(67, 30)
        Me.chkMM.TabIndex = 23
        Me.chkMM.Text = "MM"
        Me.chkMM.UseVisualStyleBackColor = True
        '
        'chkSS
        '
        Me.chkSS.AutoSize = True
        Me.chkSS.Checked = True
        Me.chkSS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSS.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.chkSS.Location = New System.Drawing.Point(314, 75)
        Me.chkSS.Name = "chkSS"
        Me.chkSS.Size = New System.Drawing.Size(61, 30)
        Me.chkSS.TabIndex = 24
        Me.chkSS.TabStop = False
        Me.chkSS.Text = "SS"
        Me.chkSS.UseVisualStyleBackColor = True
        '
        'lblFormat
        '
        Me.lblFormat.AutoSize = True
        Me.lblFormat.Location = New System.Drawing.Point(206, 9)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFormat.Size = New System.Drawing.Size(177, 13)
        Me.lblFormat.TabIndex = 25
        Me.lblFormat.Text = " DAY        HRS        MIN        SEC   "
        Me.lblFormat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Calculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(388, 420)
        Me.Controls.Add(Me.lblFormat)
        Me.Controls.Add(Me.chkSS)
        Me.Controls.Add(Me.chkMM)
        Me.Controls.Add(Me.chkHH)
        Me.Controls.Add(Me.chkDD)
        Me.Controls.Add(Me.btnSep)
        Me.Controls.Add(Me.btnSub)
        Me.Controls.Add(Me.btnEqual)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnMul)
        Me.Controls.Add(Me.btn3)
        Me.Controls.Add(Me.btn1)
        Me.Controls.Add(Me.btn6)
        Me.Controls.Add(Me.btn2)
        Me.Controls.Add(Me.btn4)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.btnDiv)
        Me.Controls.Add(Me.btn9)
        Me.Controls.Add(Me.btn8)
        Me.Controls.Add(Me.btn7)
        Me.Controls.Add(Me.btnC)
        Me.Controls.Add(Me.btnMS)
        Me.Controls.Add(Me.btnMR)
        Me.Controls.Add(Me.txtCal)
        Me.Controls.Add(Me.btnMC)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Calculator"
        Me.Text = "Time Calculator"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnMC As System.Windows.Forms.Button
    Friend WithEvents txtCal As System.Windows.Forms.TextBox
    Friend WithEvents btnMR As System.Windows.Forms.Button
    Friend WithEvents btnMS As System.Windows.Forms.Button
    Friend WithEvents btnC As System.Windows.Forms.Button
    Friend WithEvents btn7 As System.Windows.Forms.Button
    Friend WithEvents btn8 As System.Windows.Forms.Button
    Friend WithEvents btn9 As System.Windows.Forms.Button
    Friend WithEvents btnDiv As System.Windows.Forms.Button
    Friend WithEvents btn5 As System.Windows.Forms.Button
    Friend WithEvents btn4 As System.Windows.Forms.Button
    Friend WithEvents btn2 As System.Windows.Forms.Button
    Friend WithEvents btn6 As System.Windows.Forms.Button
    Friend WithEvents btn1 As System.Windows.Forms.Button
    Friend WithEvents btn3 As System.Windows.Forms.Button
    Friend WithEvents btnMul As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btn0 As System.Windows.Forms.Button
    Friend WithEvents btnEqual As System.Windows.Forms.Button
    Friend WithEvents btnSub As System.Windows.Forms.Button
    Friend WithEvents btnSep As System.Windows.Forms.Button
    Friend WithEvents chkDD As System.Windows.Forms.CheckBox
    Friend WithEvents chkHH As System.Windows.Forms.CheckBox
    Friend WithEvents chkMM As System.Windows.Forms.CheckBox
    Friend WithEvents chkSS As System.Windows.Forms.CheckBox
    Friend WithEvents lblFormat As System.Windows.Forms.Label


End Class
