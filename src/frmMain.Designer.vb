<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form는 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.groupBox6 = New System.Windows.Forms.GroupBox()
        Me.rdoContinuous = New System.Windows.Forms.RadioButton()
        Me.rdoBmark = New System.Windows.Forms.RadioButton()
        Me.rdoGap = New System.Windows.Forms.RadioButton()
        Me.cmbSpeed = New System.Windows.Forms.ComboBox()
        Me.groupBox5 = New System.Windows.Forms.GroupBox()
        Me.rdoTt = New System.Windows.Forms.RadioButton()
        Me.rdoDt = New System.Windows.Forms.RadioButton()
        Me.cmbDensity = New System.Windows.Forms.ComboBox()
        Me.groupBox4 = New System.Windows.Forms.GroupBox()
        Me.rdoRewind = New System.Windows.Forms.RadioButton()
        Me.rdoTearOff = New System.Windows.Forms.RadioButton()
        Me.rdoCut = New System.Windows.Forms.RadioButton()
        Me.groupBox3 = New System.Windows.Forms.GroupBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.txtMargin_Y = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.txtMargin_X = New System.Windows.Forms.TextBox()
        Me.label7 = New System.Windows.Forms.Label()
        Me.lblDllVersion = New System.Windows.Forms.Label()
        Me.txtP_Height = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.txtP_Width = New System.Windows.Forms.TextBox()
        Me.cmbPrtList = New System.Windows.Forms.ComboBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnResearch = New System.Windows.Forms.Button()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label8 = New System.Windows.Forms.Label()
        Me.groupBox2 = New System.Windows.Forms.GroupBox()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.label5 = New System.Windows.Forms.Label()
        Me.groupBox6.SuspendLayout()
        Me.groupBox5.SuspendLayout()
        Me.groupBox4.SuspendLayout()
        Me.groupBox3.SuspendLayout()
        Me.groupBox2.SuspendLayout()
        Me.groupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'groupBox6
        '
        Me.groupBox6.Controls.Add(Me.rdoContinuous)
        Me.groupBox6.Controls.Add(Me.rdoBmark)
        Me.groupBox6.Controls.Add(Me.rdoGap)
        Me.groupBox6.Location = New System.Drawing.Point(221, 196)
        Me.groupBox6.Name = "groupBox6"
        Me.groupBox6.Size = New System.Drawing.Size(206, 103)
        Me.groupBox6.TabIndex = 33
        Me.groupBox6.TabStop = False
        Me.groupBox6.Text = "Sensor type"
        '
        'rdoContinuous
        '
        Me.rdoContinuous.AutoSize = True
        Me.rdoContinuous.Location = New System.Drawing.Point(21, 73)
        Me.rdoContinuous.Name = "rdoContinuous"
        Me.rdoContinuous.Size = New System.Drawing.Size(99, 20)
        Me.rdoContinuous.TabIndex = 2
        Me.rdoContinuous.Text = "Continuous"
        Me.rdoContinuous.UseVisualStyleBackColor = True
        '
        'rdoBmark
        '
        Me.rdoBmark.AutoSize = True
        Me.rdoBmark.Location = New System.Drawing.Point(21, 48)
        Me.rdoBmark.Name = "rdoBmark"
        Me.rdoBmark.Size = New System.Drawing.Size(96, 20)
        Me.rdoBmark.TabIndex = 1
        Me.rdoBmark.Text = "Black mark"
        Me.rdoBmark.UseVisualStyleBackColor = True
        '
        'rdoGap
        '
        Me.rdoGap.AutoSize = True
        Me.rdoGap.Checked = True
        Me.rdoGap.Location = New System.Drawing.Point(22, 22)
        Me.rdoGap.Name = "rdoGap"
        Me.rdoGap.Size = New System.Drawing.Size(51, 20)
        Me.rdoGap.TabIndex = 0
        Me.rdoGap.TabStop = True
        Me.rdoGap.Text = "Gap"
        Me.rdoGap.UseVisualStyleBackColor = True
        '
        'cmbSpeed
        '
        Me.cmbSpeed.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSpeed.Enabled = False
        Me.cmbSpeed.FormattingEnabled = True
        Me.cmbSpeed.Items.AddRange(New Object() {"Printer Setting"})
        Me.cmbSpeed.Location = New System.Drawing.Point(90, 27)
        Me.cmbSpeed.Name = "cmbSpeed"
        Me.cmbSpeed.Size = New System.Drawing.Size(125, 24)
        Me.cmbSpeed.TabIndex = 13
        '
        'groupBox5
        '
        Me.groupBox5.Controls.Add(Me.rdoTt)
        Me.groupBox5.Controls.Add(Me.rdoDt)
        Me.groupBox5.Location = New System.Drawing.Point(11, 196)
        Me.groupBox5.Name = "groupBox5"
        Me.groupBox5.Size = New System.Drawing.Size(206, 103)
        Me.groupBox5.TabIndex = 32
        Me.groupBox5.TabStop = False
        Me.groupBox5.Text = "Media type"
        '
        'rdoTt
        '
        Me.rdoTt.AutoSize = True
        Me.rdoTt.Enabled = False
        Me.rdoTt.Location = New System.Drawing.Point(18, 61)
        Me.rdoTt.Name = "rdoTt"
        Me.rdoTt.Size = New System.Drawing.Size(135, 20)
        Me.rdoTt.TabIndex = 1
        Me.rdoTt.Text = "Thermal transfer"
        Me.rdoTt.UseVisualStyleBackColor = True
        '
        'rdoDt
        '
        Me.rdoDt.AutoSize = True
        Me.rdoDt.Checked = True
        Me.rdoDt.Location = New System.Drawing.Point(18, 31)
        Me.rdoDt.Name = "rdoDt"
        Me.rdoDt.Size = New System.Drawing.Size(119, 20)
        Me.rdoDt.TabIndex = 0
        Me.rdoDt.TabStop = True
        Me.rdoDt.Text = "Direct thermal"
        Me.rdoDt.UseVisualStyleBackColor = True
        '
        'cmbDensity
        '
        Me.cmbDensity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDensity.FormattingEnabled = True
        Me.cmbDensity.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.cmbDensity.Location = New System.Drawing.Point(90, 62)
        Me.cmbDensity.Name = "cmbDensity"
        Me.cmbDensity.Size = New System.Drawing.Size(125, 24)
        Me.cmbDensity.TabIndex = 15
        '
        'groupBox4
        '
        Me.groupBox4.Controls.Add(Me.rdoRewind)
        Me.groupBox4.Controls.Add(Me.rdoTearOff)
        Me.groupBox4.Controls.Add(Me.rdoCut)
        Me.groupBox4.Location = New System.Drawing.Point(433, 196)
        Me.groupBox4.Name = "groupBox4"
        Me.groupBox4.Size = New System.Drawing.Size(232, 103)
        Me.groupBox4.TabIndex = 31
        Me.groupBox4.TabStop = False
        Me.groupBox4.Text = "Operation Mode"
        '
        'rdoRewind
        '
        Me.rdoRewind.AutoSize = True
        Me.rdoRewind.Enabled = False
        Me.rdoRewind.Location = New System.Drawing.Point(20, 73)
        Me.rdoRewind.Name = "rdoRewind"
        Me.rdoRewind.Size = New System.Drawing.Size(85, 20)
        Me.rdoRewind.TabIndex = 5
        Me.rdoRewind.Text = "Rewinder"
        Me.rdoRewind.UseVisualStyleBackColor = True
        '
        'rdoTearOff
        '
        Me.rdoTearOff.AutoSize = True
        Me.rdoTearOff.Checked = True
        Me.rdoTearOff.Location = New System.Drawing.Point(21, 22)
        Me.rdoTearOff.Name = "rdoTearOff"
        Me.rdoTearOff.Size = New System.Drawing.Size(82, 20)
        Me.rdoTearOff.TabIndex = 3
        Me.rdoTearOff.TabStop = True
        Me.rdoTearOff.Text = "Tear-Off"
        Me.rdoTearOff.UseVisualStyleBackColor = True
        '
        'rdoCut
        '
        Me.rdoCut.AutoSize = True
        Me.rdoCut.Enabled = False
        Me.rdoCut.Location = New System.Drawing.Point(20, 48)
        Me.rdoCut.Name = "rdoCut"
        Me.rdoCut.Size = New System.Drawing.Size(49, 20)
        Me.rdoCut.TabIndex = 4
        Me.rdoCut.Text = "Cut"
        Me.rdoCut.UseVisualStyleBackColor = True
        '
        'groupBox3
        '
        Me.groupBox3.Controls.Add(Me.cmbDensity)
        Me.groupBox3.Controls.Add(Me.cmbSpeed)
        Me.groupBox3.Controls.Add(Me.label4)
        Me.groupBox3.Controls.Add(Me.label3)
        Me.groupBox3.Location = New System.Drawing.Point(433, 89)
        Me.groupBox3.Name = "groupBox3"
        Me.groupBox3.Size = New System.Drawing.Size(232, 97)
        Me.groupBox3.TabIndex = 30
        Me.groupBox3.TabStop = False
        Me.groupBox3.Text = "Speed / Density"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(18, 65)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(57, 16)
        Me.label4.TabIndex = 7
        Me.label4.Text = "Density"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(18, 31)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(49, 16)
        Me.label3.TabIndex = 6
        Me.label3.Text = "Speed"
        '
        'txtMargin_Y
        '
        Me.txtMargin_Y.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMargin_Y.Location = New System.Drawing.Point(99, 63)
        Me.txtMargin_Y.Name = "txtMargin_Y"
        Me.txtMargin_Y.Size = New System.Drawing.Size(82, 23)
        Me.txtMargin_Y.TabIndex = 11
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(9, 48)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(116, 16)
        Me.label1.TabIndex = 22
        Me.label1.Text = "TELRIVIA Printer list"
        '
        'txtMargin_X
        '
        Me.txtMargin_X.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtMargin_X.Location = New System.Drawing.Point(99, 29)
        Me.txtMargin_X.Name = "txtMargin_X"
        Me.txtMargin_X.Size = New System.Drawing.Size(82, 23)
        Me.txtMargin_X.TabIndex = 10
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Location = New System.Drawing.Point(18, 62)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(65, 16)
        Me.label7.TabIndex = 9
        Me.label7.Text = "Y margin"
        '
        'lblDllVersion
        '
        Me.lblDllVersion.Location = New System.Drawing.Point(119, 14)
        Me.lblDllVersion.Name = "lblDllVersion"
        Me.lblDllVersion.Size = New System.Drawing.Size(222, 20)
        Me.lblDllVersion.TabIndex = 26
        Me.lblDllVersion.Text = "Version "
        '
        'txtP_Height
        '
        Me.txtP_Height.Location = New System.Drawing.Point(99, 63)
        Me.txtP_Height.Name = "txtP_Height"
        Me.txtP_Height.Size = New System.Drawing.Size(82, 23)
        Me.txtP_Height.TabIndex = 11
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(9, 14)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(99, 16)
        Me.label2.TabIndex = 25
        Me.label2.Text = "DLL Version : "
        '
        'txtP_Width
        '
        Me.txtP_Width.Location = New System.Drawing.Point(99, 29)
        Me.txtP_Width.Name = "txtP_Width"
        Me.txtP_Width.Size = New System.Drawing.Size(82, 23)
        Me.txtP_Width.TabIndex = 10
        '
        'cmbPrtList
        '
        Me.cmbPrtList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrtList.FormattingEnabled = True
        Me.cmbPrtList.ItemHeight = 16
        Me.cmbPrtList.Location = New System.Drawing.Point(164, 45)
        Me.cmbPrtList.Name = "cmbPrtList"
        Me.cmbPrtList.Size = New System.Drawing.Size(222, 24)
        Me.cmbPrtList.TabIndex = 23
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(184, 312)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(288, 51)
        Me.btnPrint.TabIndex = 27
        Me.btnPrint.Text = "Print sample label"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnResearch
        '
        Me.btnResearch.Location = New System.Drawing.Point(433, 43)
        Me.btnResearch.Name = "btnResearch"
        Me.btnResearch.Size = New System.Drawing.Size(232, 28)
        Me.btnResearch.TabIndex = 24
        Me.btnResearch.Text = "Search-Installed Printer"
        Me.btnResearch.UseVisualStyleBackColor = True
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Location = New System.Drawing.Point(18, 62)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(50, 16)
        Me.label6.TabIndex = 9
        Me.label6.Text = "Height"
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Location = New System.Drawing.Point(18, 30)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(65, 16)
        Me.label8.TabIndex = 8
        Me.label8.Text = "X margin"
        '
        'groupBox2
        '
        Me.groupBox2.Controls.Add(Me.txtMargin_Y)
        Me.groupBox2.Controls.Add(Me.txtMargin_X)
        Me.groupBox2.Controls.Add(Me.label7)
        Me.groupBox2.Controls.Add(Me.label8)
        Me.groupBox2.Location = New System.Drawing.Point(221, 89)
        Me.groupBox2.Name = "groupBox2"
        Me.groupBox2.Size = New System.Drawing.Size(206, 97)
        Me.groupBox2.TabIndex = 29
        Me.groupBox2.TabStop = False
        Me.groupBox2.Text = "Margin ( Unit : mm )"
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.txtP_Height)
        Me.groupBox1.Controls.Add(Me.txtP_Width)
        Me.groupBox1.Controls.Add(Me.label6)
        Me.groupBox1.Controls.Add(Me.label5)
        Me.groupBox1.Location = New System.Drawing.Point(11, 89)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(206, 97)
        Me.groupBox1.TabIndex = 28
        Me.groupBox1.TabStop = False
        Me.groupBox1.Text = "Paper Size ( Unit : mm )"
        '
        'label5
        '
        Me.label5.AutoSize = True
        Me.label5.Location = New System.Drawing.Point(18, 30)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(46, 16)
        Me.label5.TabIndex = 8
        Me.label5.Text = "Width"
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(687, 376)
        Me.Controls.Add(Me.groupBox6)
        Me.Controls.Add(Me.groupBox5)
        Me.Controls.Add(Me.groupBox4)
        Me.Controls.Add(Me.groupBox3)
        Me.Controls.Add(Me.label1)
        Me.Controls.Add(Me.lblDllVersion)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.cmbPrtList)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnResearch)
        Me.Controls.Add(Me.groupBox2)
        Me.Controls.Add(Me.groupBox1)
        Me.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sample program (VB.NET)"
        Me.groupBox6.ResumeLayout(False)
        Me.groupBox6.PerformLayout()
        Me.groupBox5.ResumeLayout(False)
        Me.groupBox5.PerformLayout()
        Me.groupBox4.ResumeLayout(False)
        Me.groupBox4.PerformLayout()
        Me.groupBox3.ResumeLayout(False)
        Me.groupBox3.PerformLayout()
        Me.groupBox2.ResumeLayout(False)
        Me.groupBox2.PerformLayout()
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents groupBox6 As System.Windows.Forms.GroupBox
    Private WithEvents rdoContinuous As System.Windows.Forms.RadioButton
    Private WithEvents rdoBmark As System.Windows.Forms.RadioButton
    Private WithEvents rdoGap As System.Windows.Forms.RadioButton
    Private WithEvents cmbSpeed As System.Windows.Forms.ComboBox
    Private WithEvents groupBox5 As System.Windows.Forms.GroupBox
    Private WithEvents rdoTt As System.Windows.Forms.RadioButton
    Private WithEvents rdoDt As System.Windows.Forms.RadioButton
    Private WithEvents cmbDensity As System.Windows.Forms.ComboBox
    Private WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Private WithEvents groupBox3 As System.Windows.Forms.GroupBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Private WithEvents txtMargin_Y As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents txtMargin_X As System.Windows.Forms.TextBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents lblDllVersion As System.Windows.Forms.Label
    Private WithEvents txtP_Height As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Private WithEvents txtP_Width As System.Windows.Forms.TextBox
    Private WithEvents cmbPrtList As System.Windows.Forms.ComboBox
    Private WithEvents btnPrint As System.Windows.Forms.Button
    Private WithEvents btnResearch As System.Windows.Forms.Button
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents groupBox2 As System.Windows.Forms.GroupBox
    Private WithEvents groupBox1 As System.Windows.Forms.GroupBox
    Private WithEvents label5 As System.Windows.Forms.Label
    Private WithEvents rdoRewind As System.Windows.Forms.RadioButton
    Private WithEvents rdoTearOff As System.Windows.Forms.RadioButton
    Private WithEvents rdoCut As System.Windows.Forms.RadioButton

End Class
