<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_StartStop
	Inherits System.Windows.Forms.Form

	'Form 重写 Dispose，以清理组件列表。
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

	'Windows 窗体设计器所必需的
	Private components As System.ComponentModel.IContainer

	'注意:  以下过程是 Windows 窗体设计器所必需的
	'可以使用 Windows 窗体设计器修改它。  
	'不要使用代码编辑器修改它。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.GroupBox2 = New System.Windows.Forms.GroupBox()
		Me.CheckBox2 = New System.Windows.Forms.CheckBox()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.CboChkList2 = New HAT700.CboChkList()
		Me.Panel5 = New System.Windows.Forms.Panel()
		Me.ComboBox6 = New System.Windows.Forms.ComboBox()
		Me.ComboBox7 = New System.Windows.Forms.ComboBox()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.EditConfig_2 = New HAT700.EditConfig_()
		Me.ComboBox8 = New System.Windows.Forms.ComboBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.ComboBox9 = New System.Windows.Forms.ComboBox()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.GroupBox1 = New System.Windows.Forms.GroupBox()
		Me.CheckBox1 = New System.Windows.Forms.CheckBox()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.CboChkList1 = New HAT700.CboChkList()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.ComboBox4 = New System.Windows.Forms.ComboBox()
		Me.ComboBox5 = New System.Windows.Forms.ComboBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.EditConfig_1 = New HAT700.EditConfig_()
		Me.ComboBox3 = New System.Windows.Forms.ComboBox()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.ComboBox2 = New System.Windows.Forms.ComboBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.ComboBox1 = New System.Windows.Forms.ComboBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.Panel1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.Panel4.SuspendLayout()
		Me.Panel5.SuspendLayout()
		Me.GroupBox1.SuspendLayout()
		Me.Panel3.SuspendLayout()
		Me.Panel2.SuspendLayout()
		Me.SuspendLayout()
		'
		'Panel1
		'
		Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
		Me.Panel1.Controls.Add(Me.GroupBox2)
		Me.Panel1.Controls.Add(Me.GroupBox1)
		Me.Panel1.Location = New System.Drawing.Point(19, 9)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(767, 494)
		Me.Panel1.TabIndex = 0
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.CheckBox2)
		Me.GroupBox2.Controls.Add(Me.Panel4)
		Me.GroupBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
		Me.GroupBox2.Location = New System.Drawing.Point(19, 261)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(736, 221)
		Me.GroupBox2.TabIndex = 2
		Me.GroupBox2.TabStop = False
		'
		'CheckBox2
		'
		Me.CheckBox2.AutoSize = True
		Me.CheckBox2.Checked = True
		Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.CheckBox2.Location = New System.Drawing.Point(6, 0)
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.Size = New System.Drawing.Size(95, 20)
		Me.CheckBox2.TabIndex = 30
		Me.CheckBox2.Text = "定时停机"
		Me.CheckBox2.UseVisualStyleBackColor = True
		'
		'Panel4
		'
		Me.Panel4.Controls.Add(Me.CboChkList2)
		Me.Panel4.Controls.Add(Me.Panel5)
		Me.Panel4.Controls.Add(Me.ComboBox8)
		Me.Panel4.Controls.Add(Me.Label8)
		Me.Panel4.Controls.Add(Me.ComboBox9)
		Me.Panel4.Controls.Add(Me.Label9)
		Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Panel4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Panel4.Location = New System.Drawing.Point(3, 22)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(730, 196)
		Me.Panel4.TabIndex = 0
		'
		'CboChkList2
		'
		Me.CboChkList2.BackColor = System.Drawing.Color.LightGray
		Me.CboChkList2.Location = New System.Drawing.Point(170, 39)
		Me.CboChkList2.Name = "CboChkList2"
		Me.CboChkList2.Size = New System.Drawing.Size(364, 23)
		Me.CboChkList2.TabIndex = 28
		Me.CboChkList2.Value = CType(0, UInt32)
		'
		'Panel5
		'
		Me.Panel5.Controls.Add(Me.ComboBox6)
		Me.Panel5.Controls.Add(Me.ComboBox7)
		Me.Panel5.Controls.Add(Me.Label6)
		Me.Panel5.Controls.Add(Me.Label7)
		Me.Panel5.Controls.Add(Me.EditConfig_2)
		Me.Panel5.Location = New System.Drawing.Point(3, 68)
		Me.Panel5.Name = "Panel5"
		Me.Panel5.Size = New System.Drawing.Size(724, 111)
		Me.Panel5.TabIndex = 29
		'
		'ComboBox6
		'
		Me.ComboBox6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox6.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox6.FormattingEnabled = True
		Me.ComboBox6.Location = New System.Drawing.Point(167, 3)
		Me.ComboBox6.Name = "ComboBox6"
		Me.ComboBox6.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox6.TabIndex = 27
		'
		'ComboBox7
		'
		Me.ComboBox7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox7.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox7.FormattingEnabled = True
		Me.ComboBox7.Location = New System.Drawing.Point(167, 34)
		Me.ComboBox7.Name = "ComboBox7"
		Me.ComboBox7.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox7.TabIndex = 27
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label6.ForeColor = System.Drawing.Color.Black
		Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label6.Location = New System.Drawing.Point(15, 7)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(91, 14)
		Me.Label6.TabIndex = 26
		Me.Label6.Text = "停机时刻(时)"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label7.ForeColor = System.Drawing.Color.Black
		Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label7.Location = New System.Drawing.Point(15, 38)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(91, 14)
		Me.Label7.TabIndex = 26
		Me.Label7.Text = "停机时刻(分)"
		'
		'EditConfig_2
		'
		Me.EditConfig_2.CName = "持续时间"
		Me.EditConfig_2.CNTScale = CType(1, Long)
		Me.EditConfig_2.CNumIncrement = 1.0R
		Me.EditConfig_2.CNumMax = 30000.0R
		Me.EditConfig_2.CNumMin = 0.0R
		Me.EditConfig_2.CNumPoint = 0.0R
		Me.EditConfig_2.CNumRightMove = CType(28, Long)
		Me.EditConfig_2.CRange = "(0-30000)min"
		Me.EditConfig_2.CRangeRightMove = CType(0, Long)
		Me.EditConfig_2.CTrackMax = 30000.0R
		Me.EditConfig_2.CTrackMin = 0.0R
		Me.EditConfig_2.CUnit = "min"
		Me.EditConfig_2.CValue = CType(1, Long)
		Me.EditConfig_2.CView = "CView"
		Me.EditConfig_2.CViewStyle = HAT700.EditConfig_.CVType.正常显示
		Me.EditConfig_2.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig_2.Location = New System.Drawing.Point(12, 69)
		Me.EditConfig_2.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig_2.Name = "EditConfig_2"
		Me.EditConfig_2.Size = New System.Drawing.Size(703, 29)
		Me.EditConfig_2.TabIndex = 0
		'
		'ComboBox8
		'
		Me.ComboBox8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox8.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox8.FormattingEnabled = True
		Me.ComboBox8.Location = New System.Drawing.Point(170, 39)
		Me.ComboBox8.Name = "ComboBox8"
		Me.ComboBox8.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox8.TabIndex = 27
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label8.ForeColor = System.Drawing.Color.Black
		Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label8.Location = New System.Drawing.Point(18, 43)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(91, 14)
		Me.Label8.TabIndex = 26
		Me.Label8.Text = "停机时刻(日)"
		'
		'ComboBox9
		'
		Me.ComboBox9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox9.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox9.FormattingEnabled = True
		Me.ComboBox9.Location = New System.Drawing.Point(170, 8)
		Me.ComboBox9.Name = "ComboBox9"
		Me.ComboBox9.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox9.TabIndex = 27
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label9.ForeColor = System.Drawing.Color.Black
		Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label9.Location = New System.Drawing.Point(18, 12)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(63, 14)
		Me.Label9.TabIndex = 26
		Me.Label9.Text = "循环选择"
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.CheckBox1)
		Me.GroupBox1.Controls.Add(Me.Panel3)
		Me.GroupBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
		Me.GroupBox1.Location = New System.Drawing.Point(19, 3)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(736, 245)
		Me.GroupBox1.TabIndex = 2
		Me.GroupBox1.TabStop = False
		'
		'CheckBox1
		'
		Me.CheckBox1.AutoSize = True
		Me.CheckBox1.Checked = True
		Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.CheckBox1.Location = New System.Drawing.Point(6, 0)
		Me.CheckBox1.Name = "CheckBox1"
		Me.CheckBox1.Size = New System.Drawing.Size(95, 20)
		Me.CheckBox1.TabIndex = 30
		Me.CheckBox1.Text = "定时开机"
		Me.CheckBox1.UseVisualStyleBackColor = True
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.CboChkList1)
		Me.Panel3.Controls.Add(Me.Panel2)
		Me.Panel3.Controls.Add(Me.ComboBox3)
		Me.Panel3.Controls.Add(Me.Label3)
		Me.Panel3.Controls.Add(Me.ComboBox2)
		Me.Panel3.Controls.Add(Me.Label2)
		Me.Panel3.Controls.Add(Me.ComboBox1)
		Me.Panel3.Controls.Add(Me.Label1)
		Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Panel3.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
		Me.Panel3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Panel3.Location = New System.Drawing.Point(3, 22)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(730, 220)
		Me.Panel3.TabIndex = 0
		'
		'CboChkList1
		'
		Me.CboChkList1.BackColor = System.Drawing.Color.LightGray
		Me.CboChkList1.Location = New System.Drawing.Point(170, 65)
		Me.CboChkList1.Name = "CboChkList1"
		Me.CboChkList1.Size = New System.Drawing.Size(364, 23)
		Me.CboChkList1.TabIndex = 28
		Me.CboChkList1.Value = CType(0, UInt32)
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.ComboBox4)
		Me.Panel2.Controls.Add(Me.ComboBox5)
		Me.Panel2.Controls.Add(Me.Label4)
		Me.Panel2.Controls.Add(Me.Label5)
		Me.Panel2.Controls.Add(Me.EditConfig_1)
		Me.Panel2.Location = New System.Drawing.Point(3, 94)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(724, 111)
		Me.Panel2.TabIndex = 29
		'
		'ComboBox4
		'
		Me.ComboBox4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox4.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox4.FormattingEnabled = True
		Me.ComboBox4.Location = New System.Drawing.Point(167, 3)
		Me.ComboBox4.Name = "ComboBox4"
		Me.ComboBox4.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox4.TabIndex = 27
		'
		'ComboBox5
		'
		Me.ComboBox5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox5.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox5.FormattingEnabled = True
		Me.ComboBox5.Location = New System.Drawing.Point(167, 34)
		Me.ComboBox5.Name = "ComboBox5"
		Me.ComboBox5.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox5.TabIndex = 27
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label4.Location = New System.Drawing.Point(15, 7)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(91, 14)
		Me.Label4.TabIndex = 26
		Me.Label4.Text = "开机时刻(时)"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label5.Location = New System.Drawing.Point(15, 38)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(91, 14)
		Me.Label5.TabIndex = 26
		Me.Label5.Text = "开机时刻(分)"
		'
		'EditConfig_1
		'
		Me.EditConfig_1.CName = "持续时间"
		Me.EditConfig_1.CNTScale = CType(1, Long)
		Me.EditConfig_1.CNumIncrement = 1.0R
		Me.EditConfig_1.CNumMax = 30000.0R
		Me.EditConfig_1.CNumMin = 0.0R
		Me.EditConfig_1.CNumPoint = 0.0R
		Me.EditConfig_1.CNumRightMove = CType(28, Long)
		Me.EditConfig_1.CRange = "(0-30000)min"
		Me.EditConfig_1.CRangeRightMove = CType(0, Long)
		Me.EditConfig_1.CTrackMax = 30000.0R
		Me.EditConfig_1.CTrackMin = 0.0R
		Me.EditConfig_1.CUnit = "min"
		Me.EditConfig_1.CValue = CType(1, Long)
		Me.EditConfig_1.CView = "CView"
		Me.EditConfig_1.CViewStyle = HAT700.EditConfig_.CVType.正常显示
		Me.EditConfig_1.Font = New System.Drawing.Font("宋体", 9.0!)
		Me.EditConfig_1.Location = New System.Drawing.Point(12, 69)
		Me.EditConfig_1.Margin = New System.Windows.Forms.Padding(0)
		Me.EditConfig_1.Name = "EditConfig_1"
		Me.EditConfig_1.Size = New System.Drawing.Size(703, 29)
		Me.EditConfig_1.TabIndex = 0
		'
		'ComboBox3
		'
		Me.ComboBox3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox3.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox3.FormattingEnabled = True
		Me.ComboBox3.Location = New System.Drawing.Point(170, 65)
		Me.ComboBox3.Name = "ComboBox3"
		Me.ComboBox3.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox3.TabIndex = 27
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label3.Location = New System.Drawing.Point(18, 69)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(91, 14)
		Me.Label3.TabIndex = 26
		Me.Label3.Text = "开机时刻(日)"
		'
		'ComboBox2
		'
		Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox2.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox2.FormattingEnabled = True
		Me.ComboBox2.Location = New System.Drawing.Point(170, 34)
		Me.ComboBox2.Name = "ComboBox2"
		Me.ComboBox2.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox2.TabIndex = 27
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label2.Location = New System.Drawing.Point(18, 38)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(63, 14)
		Me.Label2.TabIndex = 26
		Me.Label2.Text = "循环选择"
		'
		'ComboBox1
		'
		Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.ComboBox1.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.ComboBox1.FormattingEnabled = True
		Me.ComboBox1.Location = New System.Drawing.Point(170, 3)
		Me.ComboBox1.Name = "ComboBox1"
		Me.ComboBox1.Size = New System.Drawing.Size(205, 22)
		Me.ComboBox1.TabIndex = 27
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!)
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
		Me.Label1.Location = New System.Drawing.Point(18, 7)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(63, 14)
		Me.Label1.TabIndex = 26
		Me.Label1.Text = "带载设置"
		'
		'Frm_StartStop
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(803, 598)
		Me.Controls.Add(Me.Panel1)
		Me.Name = "Frm_StartStop"
		Me.Text = "Frm_StartStop"
		Me.Panel1.ResumeLayout(False)
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.Panel4.ResumeLayout(False)
		Me.Panel4.PerformLayout()
		Me.Panel5.ResumeLayout(False)
		Me.Panel5.PerformLayout()
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.Panel3.ResumeLayout(False)
		Me.Panel3.PerformLayout()
		Me.Panel2.ResumeLayout(False)
		Me.Panel2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents Panel3 As System.Windows.Forms.Panel
	Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents EditConfig_1 As HAT700.EditConfig_
	Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
	Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents ComboBox5 As System.Windows.Forms.ComboBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents CboChkList1 As HAT700.CboChkList
	Friend WithEvents Panel2 As System.Windows.Forms.Panel
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
	Friend WithEvents Panel4 As System.Windows.Forms.Panel
	Friend WithEvents CboChkList2 As HAT700.CboChkList
	Friend WithEvents Panel5 As System.Windows.Forms.Panel
	Friend WithEvents ComboBox6 As System.Windows.Forms.ComboBox
	Friend WithEvents ComboBox7 As System.Windows.Forms.ComboBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents EditConfig_2 As HAT700.EditConfig_
	Friend WithEvents ComboBox8 As System.Windows.Forms.ComboBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents ComboBox9 As System.Windows.Forms.ComboBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
