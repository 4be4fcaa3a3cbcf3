Partial Class frmSound
#Region "Windows Form Designer generated code "
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSound))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ComSoundSet = New System.Windows.Forms.Button
		Me._ComInqTest_3 = New System.Windows.Forms.Button
		Me._ComInqTest_2 = New System.Windows.Forms.Button
		Me._ComInqTest_1 = New System.Windows.Forms.Button
		Me._ComInqTest_0 = New System.Windows.Forms.Button
		Me.ComWorning = New System.Windows.Forms.ComboBox
		Me.ComInfomation = New System.Windows.Forms.ComboBox
		Me.ComAttention = New System.Windows.Forms.ComboBox
		Me.ComInquiry = New System.Windows.Forms.ComboBox
		Me.ComSoundExit = New System.Windows.Forms.Button
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.ComInqTest = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(components)
		CType(Me.ComInqTest, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ComSoundSet
		'
		Me.ComSoundSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ComSoundSet.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComSoundSet.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComSoundSet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ComSoundSet.Location = New System.Drawing.Point(222, 340)
		Me.ComSoundSet.Name = "ComSoundSet"
		Me.ComSoundSet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComSoundSet.Size = New System.Drawing.Size(84, 44)
		Me.ComSoundSet.TabIndex = 14
		Me.ComSoundSet.Text = "SET"
		Me.ComSoundSet.UseVisualStyleBackColor = False
		'
		'_ComInqTest_3
		'
		Me._ComInqTest_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._ComInqTest_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._ComInqTest_3.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ComInqTest_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ComInqTest.SetIndex(Me._ComInqTest_3, CType(3, Short))
		Me._ComInqTest_3.Location = New System.Drawing.Point(313, 234)
		Me._ComInqTest_3.Name = "_ComInqTest_3"
		Me._ComInqTest_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ComInqTest_3.Size = New System.Drawing.Size(48, 23)
		Me._ComInqTest_3.TabIndex = 13
		Me._ComInqTest_3.Text = "Test"
		Me._ComInqTest_3.UseVisualStyleBackColor = False
		'
		'_ComInqTest_2
		'
		Me._ComInqTest_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._ComInqTest_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._ComInqTest_2.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ComInqTest_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ComInqTest.SetIndex(Me._ComInqTest_2, CType(2, Short))
		Me._ComInqTest_2.Location = New System.Drawing.Point(313, 190)
		Me._ComInqTest_2.Name = "_ComInqTest_2"
		Me._ComInqTest_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ComInqTest_2.Size = New System.Drawing.Size(48, 22)
		Me._ComInqTest_2.TabIndex = 12
		Me._ComInqTest_2.Text = "Test"
		Me._ComInqTest_2.UseVisualStyleBackColor = False
		'
		'_ComInqTest_1
		'
		Me._ComInqTest_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._ComInqTest_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._ComInqTest_1.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ComInqTest_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ComInqTest.SetIndex(Me._ComInqTest_1, CType(1, Short))
		Me._ComInqTest_1.Location = New System.Drawing.Point(312, 145)
		Me._ComInqTest_1.Name = "_ComInqTest_1"
		Me._ComInqTest_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ComInqTest_1.Size = New System.Drawing.Size(48, 23)
		Me._ComInqTest_1.TabIndex = 11
		Me._ComInqTest_1.Text = "Test"
		Me._ComInqTest_1.UseVisualStyleBackColor = False
		'
		'_ComInqTest_0
		'
		Me._ComInqTest_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me._ComInqTest_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._ComInqTest_0.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._ComInqTest_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ComInqTest.SetIndex(Me._ComInqTest_0, CType(0, Short))
		Me._ComInqTest_0.Location = New System.Drawing.Point(312, 101)
		Me._ComInqTest_0.Name = "_ComInqTest_0"
		Me._ComInqTest_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._ComInqTest_0.Size = New System.Drawing.Size(48, 23)
		Me._ComInqTest_0.TabIndex = 10
		Me._ComInqTest_0.Text = "Test"
		Me._ComInqTest_0.UseVisualStyleBackColor = False
		'
		'ComWorning
		'
		Me.ComWorning.BackColor = System.Drawing.SystemColors.Window
		Me.ComWorning.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComWorning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ComWorning.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComWorning.Location = New System.Drawing.Point(144, 233)
		Me.ComWorning.Name = "ComWorning"
		Me.ComWorning.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComWorning.Size = New System.Drawing.Size(155, 23)
		Me.ComWorning.TabIndex = 8
		Me.ComWorning.Text = "ComWorning"
		'
		'ComInfomation
		'
		Me.ComInfomation.BackColor = System.Drawing.SystemColors.Window
		Me.ComInfomation.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComInfomation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ComInfomation.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComInfomation.Location = New System.Drawing.Point(143, 190)
		Me.ComInfomation.Name = "ComInfomation"
		Me.ComInfomation.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComInfomation.Size = New System.Drawing.Size(155, 23)
		Me.ComInfomation.TabIndex = 6
		Me.ComInfomation.Text = "ComInfomation"
		'
		'ComAttention
		'
		Me.ComAttention.BackColor = System.Drawing.SystemColors.Window
		Me.ComAttention.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComAttention.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ComAttention.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComAttention.Location = New System.Drawing.Point(143, 145)
		Me.ComAttention.Name = "ComAttention"
		Me.ComAttention.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComAttention.Size = New System.Drawing.Size(155, 23)
		Me.ComAttention.TabIndex = 4
		Me.ComAttention.Text = "ComAttention"
		'
		'ComInquiry
		'
		Me.ComInquiry.BackColor = System.Drawing.SystemColors.Window
		Me.ComInquiry.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComInquiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.ComInquiry.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ComInquiry.Location = New System.Drawing.Point(143, 101)
		Me.ComInquiry.Name = "ComInquiry"
		Me.ComInquiry.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComInquiry.Size = New System.Drawing.Size(155, 23)
		Me.ComInquiry.TabIndex = 2
		Me.ComInquiry.Text = "ComInquiry"
		'
		'ComSoundExit
		'
		Me.ComSoundExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ComSoundExit.Cursor = System.Windows.Forms.Cursors.Default
		Me.ComSoundExit.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ComSoundExit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ComSoundExit.Location = New System.Drawing.Point(318, 341)
		Me.ComSoundExit.Name = "ComSoundExit"
		Me.ComSoundExit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ComSoundExit.Size = New System.Drawing.Size(84, 44)
		Me.ComSoundExit.TabIndex = 0
		Me.ComSoundExit.Text = "EXIT"
		Me.ComSoundExit.UseVisualStyleBackColor = False
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(68, 235)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(75, 17)
		Me.Label5.TabIndex = 9
		Me.Label5.Text = "Worning"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(67, 192)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(75, 17)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = "Information"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(67, 147)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(75, 18)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "Attention"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(67, 103)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(75, 17)
		Me.Label2.TabIndex = 3
		Me.Label2.Text = "Inquiry"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(45, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(326, 27)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Sounds Properties"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'frmSound
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.Color.Silver
		Me.ClientSize = New System.Drawing.Size(428, 403)
		Me.ControlBox = False
		Me.Controls.Add(Me.ComSoundSet)
		Me.Controls.Add(Me._ComInqTest_3)
		Me.Controls.Add(Me._ComInqTest_2)
		Me.Controls.Add(Me._ComInqTest_1)
		Me.Controls.Add(Me._ComInqTest_0)
		Me.Controls.Add(Me.ComWorning)
		Me.Controls.Add(Me.ComInfomation)
		Me.Controls.Add(Me.ComAttention)
		Me.Controls.Add(Me.ComInquiry)
		Me.Controls.Add(Me.ComSoundExit)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(4, 24)
		Me.MaximizeBox = False
		Me.Name = "frmSound"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "BT-Sound"
		CType(Me.ComInqTest, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents ComSoundSet As System.Windows.Forms.Button
	Public WithEvents _ComInqTest_3 As System.Windows.Forms.Button
	Public WithEvents _ComInqTest_2 As System.Windows.Forms.Button
	Public WithEvents _ComInqTest_1 As System.Windows.Forms.Button
	Public WithEvents _ComInqTest_0 As System.Windows.Forms.Button
	Public WithEvents ComWorning As System.Windows.Forms.ComboBox
	Public WithEvents ComInfomation As System.Windows.Forms.ComboBox
	Public WithEvents ComAttention As System.Windows.Forms.ComboBox
	Public WithEvents ComInquiry As System.Windows.Forms.ComboBox
	Public WithEvents ComSoundExit As System.Windows.Forms.Button
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents ComInqTest As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
#End Region 
End Class
