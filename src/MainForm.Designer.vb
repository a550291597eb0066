Partial Class MainForm
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Designer variable used to keep track of non-visual components.
	''' </summary>
	Private components As System.ComponentModel.IContainer
	Private lblLatestVersion As System.Windows.Forms.LinkLabel
	Private lblCurrentVersion As System.Windows.Forms.Label
	Private label8 As System.Windows.Forms.Label
	Private label7 As System.Windows.Forms.Label
	Private label6 As System.Windows.Forms.Label
	Private label5 As System.Windows.Forms.Label
	Private label4 As System.Windows.Forms.Label
	Private label3 As System.Windows.Forms.Label
	Private label2 As System.Windows.Forms.Label
	Private lstRockerCovers As System.Windows.Forms.ListBox
	Private lstWing As System.Windows.Forms.ListBox
	Private lstBonnet As System.Windows.Forms.ListBox
	Private lstBody As System.Windows.Forms.ListBox
	Private lstRollcage As System.Windows.Forms.ListBox
	Private lstChassis As System.Windows.Forms.ListBox
	Private txtGenerate As System.Windows.Forms.TextBox
	Private btnGenerate As System.Windows.Forms.Button
	
	''' <summary>
	''' Disposes resources used by the form.
	''' </summary>
	''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If components IsNot Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	''' <summary>
	''' This method is required for Windows Forms designer support.
	''' Do not change the method contents inside the source code editor. The Forms designer might
	''' not be able to load this method if it was changed manually.
	''' </summary>
	Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
		Me.btnGenerate = New System.Windows.Forms.Button()
		Me.txtGenerate = New System.Windows.Forms.TextBox()
		Me.lstChassis = New System.Windows.Forms.ListBox()
		Me.lstRollcage = New System.Windows.Forms.ListBox()
		Me.lstBody = New System.Windows.Forms.ListBox()
		Me.lstBonnet = New System.Windows.Forms.ListBox()
		Me.lstWing = New System.Windows.Forms.ListBox()
		Me.lstRockerCovers = New System.Windows.Forms.ListBox()
		Me.label2 = New System.Windows.Forms.Label()
		Me.label3 = New System.Windows.Forms.Label()
		Me.label4 = New System.Windows.Forms.Label()
		Me.label5 = New System.Windows.Forms.Label()
		Me.label6 = New System.Windows.Forms.Label()
		Me.label7 = New System.Windows.Forms.Label()
		Me.label8 = New System.Windows.Forms.Label()
		Me.lblCurrentVersion = New System.Windows.Forms.Label()
		Me.lblLatestVersion = New System.Windows.Forms.LinkLabel()
		Me.SuspendLayout()
		'
		'btnGenerate
		'
		Me.btnGenerate.Location = New System.Drawing.Point(12, 461)
		Me.btnGenerate.Name = "btnGenerate"
		Me.btnGenerate.Size = New System.Drawing.Size(150, 23)
		Me.btnGenerate.TabIndex = 0
		Me.btnGenerate.Text = "Generate"
		Me.btnGenerate.UseVisualStyleBackColor = True
		AddHandler Me.btnGenerate.Click, AddressOf Me.BtnGenerateClick
		'
		'txtGenerate
		'
		Me.txtGenerate.Location = New System.Drawing.Point(234, 463)
		Me.txtGenerate.Name = "txtGenerate"
		Me.txtGenerate.Size = New System.Drawing.Size(84, 20)
		Me.txtGenerate.TabIndex = 1
		'
		'lstChassis
		'
		Me.lstChassis.FormattingEnabled = True
		Me.lstChassis.Items.AddRange(New Object() {"B - Tri-Rail", "C - Chucky", "G - Gordge", "K - Kuriger", "N - New Gordge", "P - Proctor", "R - Rees", "T - Tank", "T - Top Gear"})
		Me.lstChassis.Location = New System.Drawing.Point(12, 25)
		Me.lstChassis.Name = "lstChassis"
		Me.lstChassis.Size = New System.Drawing.Size(150, 199)
		Me.lstChassis.TabIndex = 2
		AddHandler Me.lstChassis.SelectedIndexChanged, AddressOf Me.LstChassisSelectedIndexChanged
		'
		'lstRollcage
		'
		Me.lstRollcage.FormattingEnabled = True
		Me.lstRollcage.Location = New System.Drawing.Point(168, 25)
		Me.lstRollcage.Name = "lstRollcage"
		Me.lstRollcage.Size = New System.Drawing.Size(150, 199)
		Me.lstRollcage.TabIndex = 3
		AddHandler Me.lstRollcage.SelectedIndexChanged, AddressOf Me.LstRollcageSelectedIndexChanged
		'
		'lstBody
		'
		Me.lstBody.FormattingEnabled = True
		Me.lstBody.Location = New System.Drawing.Point(324, 25)
		Me.lstBody.Name = "lstBody"
		Me.lstBody.Size = New System.Drawing.Size(150, 199)
		Me.lstBody.TabIndex = 4
		AddHandler Me.lstBody.SelectedIndexChanged, AddressOf Me.LstBodySelectedIndexChanged
		'
		'lstBonnet
		'
		Me.lstBonnet.FormattingEnabled = True
		Me.lstBonnet.Location = New System.Drawing.Point(12, 256)
		Me.lstBonnet.Name = "lstBonnet"
		Me.lstBonnet.Size = New System.Drawing.Size(150, 199)
		Me.lstBonnet.TabIndex = 5
		AddHandler Me.lstBonnet.SelectedIndexChanged, AddressOf Me.LstBonnetSelectedIndexChanged
		'
		'lstWing
		'
		Me.lstWing.FormattingEnabled = True
		Me.lstWing.Location = New System.Drawing.Point(168, 256)
		Me.lstWing.Name = "lstWing"
		Me.lstWing.Size = New System.Drawing.Size(150, 199)
		Me.lstWing.TabIndex = 6
		AddHandler Me.lstWing.SelectedIndexChanged, AddressOf Me.LstWingSelectedIndexChanged
		'
		'lstRockerCovers
		'
		Me.lstRockerCovers.FormattingEnabled = True
		Me.lstRockerCovers.Location = New System.Drawing.Point(324, 256)
		Me.lstRockerCovers.Name = "lstRockerCovers"
		Me.lstRockerCovers.Size = New System.Drawing.Size(150, 199)
		Me.lstRockerCovers.TabIndex = 7
		AddHandler Me.lstRockerCovers.SelectedIndexChanged, AddressOf Me.LstRockerCoversSelectedIndexChanged
		'
		'label2
		'
		Me.label2.Location = New System.Drawing.Point(168, 466)
		Me.label2.Name = "label2"
		Me.label2.Size = New System.Drawing.Size(60, 19)
		Me.label2.TabIndex = 16
		Me.label2.Text = "GenString="
		Me.label2.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'label3
		'
		Me.label3.Location = New System.Drawing.Point(12, 9)
		Me.label3.Name = "label3"
		Me.label3.Size = New System.Drawing.Size(150, 13)
		Me.label3.TabIndex = 17
		Me.label3.Text = "Chassis"
		Me.label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'label4
		'
		Me.label4.Location = New System.Drawing.Point(168, 8)
		Me.label4.Name = "label4"
		Me.label4.Size = New System.Drawing.Size(150, 14)
		Me.label4.TabIndex = 18
		Me.label4.Text = "Rollcage"
		Me.label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'label5
		'
		Me.label5.Location = New System.Drawing.Point(324, 9)
		Me.label5.Name = "label5"
		Me.label5.Size = New System.Drawing.Size(150, 13)
		Me.label5.TabIndex = 19
		Me.label5.Text = "Body"
		Me.label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'label6
		'
		Me.label6.Location = New System.Drawing.Point(12, 240)
		Me.label6.Name = "label6"
		Me.label6.Size = New System.Drawing.Size(150, 13)
		Me.label6.TabIndex = 20
		Me.label6.Text = "Bonnet"
		Me.label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'label7
		'
		Me.label7.Location = New System.Drawing.Point(168, 240)
		Me.label7.Name = "label7"
		Me.label7.Size = New System.Drawing.Size(150, 13)
		Me.label7.TabIndex = 21
		Me.label7.Text = "Wing"
		Me.label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'label8
		'
		Me.label8.Location = New System.Drawing.Point(324, 239)
		Me.label8.Name = "label8"
		Me.label8.Size = New System.Drawing.Size(150, 14)
		Me.label8.TabIndex = 22
		Me.label8.Text = "Rocker Covers"
		Me.label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblCurrentVersion
		'
		Me.lblCurrentVersion.Location = New System.Drawing.Point(12, 487)
		Me.lblCurrentVersion.Name = "lblCurrentVersion"
		Me.lblCurrentVersion.Size = New System.Drawing.Size(256, 13)
		Me.lblCurrentVersion.TabIndex = 23
		Me.lblCurrentVersion.Text = "Current Version: 1.0.0.0"
		'
		'lblLatestVersion
		'
		Me.lblLatestVersion.Location = New System.Drawing.Point(274, 487)
		Me.lblLatestVersion.Name = "lblLatestVersion"
		Me.lblLatestVersion.RightToLeft = System.Windows.Forms.RightToLeft.Yes
		Me.lblLatestVersion.Size = New System.Drawing.Size(200, 19)
		Me.lblLatestVersion.TabIndex = 25
		Me.lblLatestVersion.TabStop = True
		Me.lblLatestVersion.Text = "Latest Version: 1.0.0.0"
		AddHandler Me.lblLatestVersion.LinkClicked, AddressOf Me.LblLatestVersionLinkClicked
		'
		'MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6F, 13F)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(486, 507)
		Me.Controls.Add(Me.lblLatestVersion)
		Me.Controls.Add(Me.lblCurrentVersion)
		Me.Controls.Add(Me.label8)
		Me.Controls.Add(Me.label7)
		Me.Controls.Add(Me.label6)
		Me.Controls.Add(Me.label5)
		Me.Controls.Add(Me.label4)
		Me.Controls.Add(Me.label3)
		Me.Controls.Add(Me.label2)
		Me.Controls.Add(Me.lstRockerCovers)
		Me.Controls.Add(Me.lstWing)
		Me.Controls.Add(Me.lstBonnet)
		Me.Controls.Add(Me.lstBody)
		Me.Controls.Add(Me.lstRollcage)
		Me.Controls.Add(Me.lstChassis)
		Me.Controls.Add(Me.txtGenerate)
		Me.Controls.Add(Me.btnGenerate)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "MainForm"
		Me.Text = "GenString"
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
End Class
