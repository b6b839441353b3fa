Partial Class frmABOUT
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmABOUT))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.lblcapWEBPAGE = New System.Windows.Forms.Label
        Me.lblcapCOPYRIGHT = New System.Windows.Forms.Label
        Me.lblcapBELMEZA = New System.Windows.Forms.Label
        Me.lblcapBY = New System.Windows.Forms.Label
        Me.lblcapICPRO = New System.Windows.Forms.Label
        Me.imgBELMEZA = New System.Windows.Forms.PictureBox
        Me.lblcapATKWEB = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(176, 113)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(92, 28)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "&Ok"
        '
        'lblcapWEBPAGE
        '
        Me.lblcapWEBPAGE.BackColor = System.Drawing.Color.Transparent
        Me.lblcapWEBPAGE.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcapWEBPAGE.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapWEBPAGE.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblcapWEBPAGE.Location = New System.Drawing.Point(10, 91)
        Me.lblcapWEBPAGE.Name = "lblcapWEBPAGE"
        Me.lblcapWEBPAGE.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcapWEBPAGE.Size = New System.Drawing.Size(106, 17)
        Me.lblcapWEBPAGE.TabIndex = 6
        Me.lblcapWEBPAGE.Text = "Web Page:"
        '
        'lblcapCOPYRIGHT
        '
        Me.lblcapCOPYRIGHT.BackColor = System.Drawing.Color.Transparent
        Me.lblcapCOPYRIGHT.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcapCOPYRIGHT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapCOPYRIGHT.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblcapCOPYRIGHT.Location = New System.Drawing.Point(9, 115)
        Me.lblcapCOPYRIGHT.Name = "lblcapCOPYRIGHT"
        Me.lblcapCOPYRIGHT.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcapCOPYRIGHT.Size = New System.Drawing.Size(155, 19)
        Me.lblcapCOPYRIGHT.TabIndex = 5
        Me.lblcapCOPYRIGHT.Text = "Copyright (c) 2004"
        '
        'lblcapBELMEZA
        '
        Me.lblcapBELMEZA.BackColor = System.Drawing.Color.Transparent
        Me.lblcapBELMEZA.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcapBELMEZA.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapBELMEZA.ForeColor = System.Drawing.Color.Black
        Me.lblcapBELMEZA.Location = New System.Drawing.Point(109, 60)
        Me.lblcapBELMEZA.Name = "lblcapBELMEZA"
        Me.lblcapBELMEZA.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcapBELMEZA.Size = New System.Drawing.Size(159, 19)
        Me.lblcapBELMEZA.TabIndex = 2
        Me.lblcapBELMEZA.Text = "Sample Software Ltd."
        Me.lblcapBELMEZA.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblcapBY
        '
        Me.lblcapBY.BackColor = System.Drawing.Color.Transparent
        Me.lblcapBY.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcapBY.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapBY.ForeColor = System.Drawing.Color.Black
        Me.lblcapBY.Location = New System.Drawing.Point(133, 36)
        Me.lblcapBY.Name = "lblcapBY"
        Me.lblcapBY.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcapBY.Size = New System.Drawing.Size(91, 19)
        Me.lblcapBY.TabIndex = 1
        Me.lblcapBY.Text = "by"
        Me.lblcapBY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblcapICPRO
        '
        Me.lblcapICPRO.BackColor = System.Drawing.Color.Transparent
        Me.lblcapICPRO.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblcapICPRO.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapICPRO.ForeColor = System.Drawing.Color.Black
        Me.lblcapICPRO.Location = New System.Drawing.Point(107, 8)
        Me.lblcapICPRO.Name = "lblcapICPRO"
        Me.lblcapICPRO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblcapICPRO.Size = New System.Drawing.Size(146, 25)
        Me.lblcapICPRO.TabIndex = 0
        Me.lblcapICPRO.Text = "Job Tracker"
        Me.lblcapICPRO.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'imgBELMEZA
        '
        Me.imgBELMEZA.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgBELMEZA.Image = CType(resources.GetObject("imgBELMEZA.Image"), System.Drawing.Image)
        Me.imgBELMEZA.Location = New System.Drawing.Point(6, 3)
        Me.imgBELMEZA.Name = "imgBELMEZA"
        Me.imgBELMEZA.Size = New System.Drawing.Size(94, 80)
        Me.imgBELMEZA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgBELMEZA.TabIndex = 7
        Me.imgBELMEZA.TabStop = False
        '
        'lblcapATKWEB
        '
        Me.lblcapATKWEB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcapATKWEB.Location = New System.Drawing.Point(88, 91)
        Me.lblcapATKWEB.Name = "lblcapATKWEB"
        Me.lblcapATKWEB.Size = New System.Drawing.Size(184, 16)
        Me.lblcapATKWEB.TabIndex = 8
        Me.lblcapATKWEB.TabStop = True
        Me.lblcapATKWEB.Text = "http://www.samplesoftware.example"
        '
        'frmABOUT
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(274, 147)
        Me.Controls.Add(Me.lblcapATKWEB)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lblcapWEBPAGE)
        Me.Controls.Add(Me.lblcapCOPYRIGHT)
        Me.Controls.Add(Me.lblcapBELMEZA)
        Me.Controls.Add(Me.lblcapBY)
        Me.Controls.Add(Me.lblcapICPRO)
        Me.Controls.Add(Me.imgBELMEZA)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(334, 283)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmABOUT"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Job Tracker"
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents cmdOK As System.Windows.Forms.Button
	Friend WithEvents lblcapBELMEZA As System.Windows.Forms.Label
	Friend WithEvents lblcapICPRO As System.Windows.Forms.Label
	Friend WithEvents lblcapCOPYRIGHT As System.Windows.Forms.Label
	Friend WithEvents lblcapBY As System.Windows.Forms.Label
	Friend WithEvents imgBELMEZA As System.Windows.Forms.PictureBox
    Friend WithEvents lblcapWEBPAGE As System.Windows.Forms.Label
    Friend WithEvents lblcapATKWEB As System.Windows.Forms.LinkLabel
#End Region
End Class
