Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFormLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        '
        'KryptonLabel11
        '
        Me.KryptonLabel11.Location = New System.Drawing.Point(105, 121)
        Me.KryptonLabel11.Name = "KryptonLabel11"
        Me.KryptonLabel11.Size = New System.Drawing.Size(69, 16)
        Me.KryptonLabel11.TabIndex = 1
        Me.KryptonLabel11.Text = "Initial Cash:"
        Me.KryptonLabel11.Values.ExtraText = ""
        Me.KryptonLabel11.Values.Image = Nothing
        Me.KryptonLabel11.Values.Text = "Initial Cash:"
        '
        'KryptonLabel12
        '
        Me.KryptonLabel12.Location = New System.Drawing.Point(105, 75)
        Me.KryptonLabel12.Name = "KryptonLabel12"
        Me.KryptonLabel12.Size = New System.Drawing.Size(88, 16)
        Me.KryptonLabel12.TabIndex = 0
        Me.KryptonLabel12.Text = "Portfolio Name:"
        Me.KryptonLabel12.Values.ExtraText = ""
        Me.KryptonLabel12.Values.Image = Nothing
        Me.KryptonLabel12.Values.Text = "Portfolio Name:"
        '
        'KryptonTextBox7
        '
        Me.KryptonTextBox7.Location = New System.Drawing.Point(361, 123)
        Me.KryptonTextBox7.Name = "KryptonTextBox7"
        Me.KryptonTextBox7.Size = New System.Drawing.Size(100, 17)
        Me.KryptonTextBox7.TabIndex = 5
        Me.KryptonTextBox7.Text = "KryptonTextBox4"
        '
        'KryptonTextBox8
        '
        Me.KryptonTextBox8.Location = New System.Drawing.Point(361, 79)
        Me.KryptonTextBox8.Name = "KryptonTextBox8"
        Me.KryptonTextBox8.Size = New System.Drawing.Size(100, 17)
        Me.KryptonTextBox8.TabIndex = 4
        Me.KryptonTextBox8.Text = "KryptonTextBox3"
        '
        'KryptonLabel13
        '
        Me.KryptonLabel13.Location = New System.Drawing.Point(110, 224)
        Me.KryptonLabel13.Name = "KryptonLabel13"
        Me.KryptonLabel13.Size = New System.Drawing.Size(157, 16)
        Me.KryptonLabel13.TabIndex = 3
        Me.KryptonLabel13.Text = "Online Broker Account Login:"
        Me.KryptonLabel13.Values.ExtraText = ""
        Me.KryptonLabel13.Values.Image = Nothing
        Me.KryptonLabel13.Values.Text = "Online Broker Account Login:"
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.Location = New System.Drawing.Point(105, 172)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(83, 16)
        Me.KryptonLabel14.TabIndex = 2
        Me.KryptonLabel14.Text = "Online Broker:"
        Me.KryptonLabel14.Values.ExtraText = ""
        Me.KryptonLabel14.Values.Image = Nothing
        Me.KryptonLabel14.Values.Text = "Online Broker:"
        '
        'KryptonLabel15
        '
        Me.KryptonLabel15.Location = New System.Drawing.Point(105, 121)
        Me.KryptonLabel15.Name = "KryptonLabel15"
        Me.KryptonLabel15.Size = New System.Drawing.Size(69, 16)
        Me.KryptonLabel15.TabIndex = 1
        Me.KryptonLabel15.Text = "Initial Cash:"
        Me.KryptonLabel15.Values.ExtraText = ""
        Me.KryptonLabel15.Values.Image = Nothing
        Me.KryptonLabel15.Values.Text = "Initial Cash:"
        '
        'KryptonLabel16
        '
        Me.KryptonLabel16.Location = New System.Drawing.Point(105, 75)
        Me.KryptonLabel16.Name = "KryptonLabel16"
        Me.KryptonLabel16.Size = New System.Drawing.Size(88, 16)
        Me.KryptonLabel16.TabIndex = 0
        Me.KryptonLabel16.Text = "Portfolio Name:"
        Me.KryptonLabel16.Values.ExtraText = ""
        Me.KryptonLabel16.Values.Image = Nothing
        Me.KryptonLabel16.Values.Text = "Portfolio Name:"
        '
        'KryptonTextBox10
        '
        Me.KryptonTextBox10.Enabled = False
        Me.KryptonTextBox10.Location = New System.Drawing.Point(260, 82)
        Me.KryptonTextBox10.Name = "KryptonTextBox10"
        Me.KryptonTextBox10.Size = New System.Drawing.Size(164, 17)
        Me.KryptonTextBox10.TabIndex = 3
        Me.KryptonTextBox10.Text = "Portfolio1"
        '
        'KryptonLabel19
        '
        Me.KryptonLabel19.Location = New System.Drawing.Point(147, 82)
        Me.KryptonLabel19.Name = "KryptonLabel19"
        Me.KryptonLabel19.Size = New System.Drawing.Size(95, 16)
        Me.KryptonLabel19.TabIndex = 2
        Me.KryptonLabel19.Text = "Current portfolio:"
        Me.KryptonLabel19.Values.ExtraText = ""
        Me.KryptonLabel19.Values.Image = Nothing
        Me.KryptonLabel19.Values.Text = "Current portfolio:"
        '
        'KryptonLabel21
        '
        Me.KryptonLabel21.Location = New System.Drawing.Point(132, 135)
        Me.KryptonLabel21.Name = "KryptonLabel21"
        Me.KryptonLabel21.Size = New System.Drawing.Size(110, 16)
        Me.KryptonLabel21.TabIndex = 11
        Me.KryptonLabel21.Text = "Your Online Broker:"
        Me.KryptonLabel21.Values.ExtraText = ""
        Me.KryptonLabel21.Values.Image = Nothing
        Me.KryptonLabel21.Values.Text = "Your Online Broker:"
        '
        'KryptonTextBox11
        '
        Me.KryptonTextBox11.Location = New System.Drawing.Point(260, 175)
        Me.KryptonTextBox11.Name = "KryptonTextBox11"
        Me.KryptonTextBox11.Size = New System.Drawing.Size(164, 17)
        Me.KryptonTextBox11.TabIndex = 12
        Me.KryptonTextBox11.Text = "acct1234"
        '
        'KryptonTextBox12
        '
        Me.KryptonTextBox12.Location = New System.Drawing.Point(260, 215)
        Me.KryptonTextBox12.Name = "KryptonTextBox12"
        Me.KryptonTextBox12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.KryptonTextBox12.Size = New System.Drawing.Size(100, 17)
        Me.KryptonTextBox12.TabIndex = 13
        Me.KryptonTextBox12.Text = "Password"
        Me.KryptonTextBox12.UseSystemPasswordChar = True
        '
        'KryptonLabel22
        '
        Me.KryptonLabel22.Location = New System.Drawing.Point(192, 174)
        Me.KryptonLabel22.Name = "KryptonLabel22"
        Me.KryptonLabel22.Size = New System.Drawing.Size(50, 16)
        Me.KryptonLabel22.TabIndex = 14
        Me.KryptonLabel22.Text = "User Id:"
        Me.KryptonLabel22.Values.ExtraText = ""
        Me.KryptonLabel22.Values.Image = Nothing
        Me.KryptonLabel22.Values.Text = "User Id:"
        '
        'KryptonLabel23
        '
        Me.KryptonLabel23.Location = New System.Drawing.Point(182, 216)
        Me.KryptonLabel23.Name = "KryptonLabel23"
        Me.KryptonLabel23.Size = New System.Drawing.Size(63, 16)
        Me.KryptonLabel23.TabIndex = 15
        Me.KryptonLabel23.Text = "Password:"
        Me.KryptonLabel23.Values.ExtraText = ""
        Me.KryptonLabel23.Values.Image = Nothing
        Me.KryptonLabel23.Values.Text = "Password:"
        '
        'KryptonTextBox13
        '
        Me.KryptonTextBox13.Enabled = False
        Me.KryptonTextBox13.Location = New System.Drawing.Point(183, 57)
        Me.KryptonTextBox13.Name = "KryptonTextBox13"
        Me.KryptonTextBox13.Size = New System.Drawing.Size(164, 17)
        Me.KryptonTextBox13.TabIndex = 3
        Me.KryptonTextBox13.Text = "Portfolio1"
        '
        'KryptonLabel28
        '
        Me.KryptonLabel28.Location = New System.Drawing.Point(70, 57)
        Me.KryptonLabel28.Name = "KryptonLabel28"
        Me.KryptonLabel28.Size = New System.Drawing.Size(95, 16)
        Me.KryptonLabel28.TabIndex = 2
        Me.KryptonLabel28.Text = "Current portfolio:"
        Me.KryptonLabel28.Values.ExtraText = ""
        Me.KryptonLabel28.Values.Image = Nothing
        Me.KryptonLabel28.Values.Text = "Current portfolio:"
        '
        'KryptonLabel29
        '
        Me.KryptonLabel29.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitlePanel
        Me.KryptonLabel29.Location = New System.Drawing.Point(99, 16)
        Me.KryptonLabel29.Name = "KryptonLabel29"
        Me.KryptonLabel29.Size = New System.Drawing.Size(217, 24)
        Me.KryptonLabel29.TabIndex = 4
        Me.KryptonLabel29.Text = "Online broker information"
        Me.KryptonLabel29.Values.ExtraText = ""
        Me.KryptonLabel29.Values.Image = Nothing
        Me.KryptonLabel29.Values.Text = "Online broker information"
        '
        'KryptonTextBox14
        '
        Me.KryptonTextBox14.Location = New System.Drawing.Point(0, 0)
        Me.KryptonTextBox14.Name = "KryptonTextBox14"
        Me.KryptonTextBox14.Size = New System.Drawing.Size(100, 17)
        Me.KryptonTextBox14.TabIndex = 0
        '
        'KryptonLabel32
        '
        Me.KryptonLabel32.Location = New System.Drawing.Point(55, 121)
        Me.KryptonLabel32.Name = "KryptonLabel32"
        Me.KryptonLabel32.Size = New System.Drawing.Size(110, 16)
        Me.KryptonLabel32.TabIndex = 11
        Me.KryptonLabel32.Text = "Your Online Broker:"
        Me.KryptonLabel32.Values.ExtraText = ""
        Me.KryptonLabel32.Values.Image = Nothing
        Me.KryptonLabel32.Values.Text = "Your Online Broker:"
        '
        'KryptonComboBox4
        '
        Me.KryptonComboBox4.DropDownWidth = 121
        Me.KryptonComboBox4.FormattingEnabled = False
        Me.KryptonComboBox4.Location = New System.Drawing.Point(0, 0)
        Me.KryptonComboBox4.Name = "KryptonComboBox4"
        Me.KryptonComboBox4.Size = New System.Drawing.Size(121, 21)
        Me.KryptonComboBox4.TabIndex = 0
        '
        'KryptonCheckSet2
        '
        Me.KryptonCheckSet2.CheckButtons.Add(Me.KryptonCheckButton1)
        Me.KryptonCheckSet2.CheckButtons.Add(Me.KryptonCheckButton2)
        Me.KryptonCheckSet2.CheckButtons.Add(Me.KryptonCheckButton3)
        Me.KryptonCheckSet2.CheckButtons.Add(Me.KryptonCheckButton4)
        '
        'KryptonTextBox21
        '
        Me.KryptonTextBox21.Location = New System.Drawing.Point(259, 84)
        Me.KryptonTextBox21.Name = "KryptonTextBox21"
        Me.KryptonTextBox21.Size = New System.Drawing.Size(236, 17)
        Me.KryptonTextBox21.TabIndex = 1
        Me.KryptonTextBox21.Text = "License Key"
        '
        'KryptonLabel48
        '
        Me.KryptonLabel48.Location = New System.Drawing.Point(51, 40)
        Me.KryptonLabel48.Name = "KryptonLabel48"
        Me.KryptonLabel48.Size = New System.Drawing.Size(94, 16)
        Me.KryptonLabel48.TabIndex = 2
        Me.KryptonLabel48.Text = "Enter your name "
        Me.KryptonLabel48.Values.ExtraText = ""
        Me.KryptonLabel48.Values.Image = Nothing
        Me.KryptonLabel48.Values.Text = "Enter your name "
        '
        'KryptonTextBox22
        '
        Me.KryptonTextBox22.Location = New System.Drawing.Point(259, 36)
        Me.KryptonTextBox22.Name = "KryptonTextBox22"
        Me.KryptonTextBox22.Size = New System.Drawing.Size(137, 17)
        Me.KryptonTextBox22.TabIndex = 0
        Me.KryptonTextBox22.Text = "You Name"
        '
        'KryptonLabel49
        '
        Me.KryptonLabel49.Location = New System.Drawing.Point(51, 88)
        Me.KryptonLabel49.Name = "KryptonLabel49"
        Me.KryptonLabel49.Size = New System.Drawing.Size(127, 16)
        Me.KryptonLabel49.TabIndex = 3
        Me.KryptonLabel49.Text = "Enter your License Key "
        Me.KryptonLabel49.Values.ExtraText = ""
        Me.KryptonLabel49.Values.Image = Nothing
        Me.KryptonLabel49.Values.Text = "Enter your License Key "
        '
        'DataSet11
        '
        Me.DataSet11.DataSetName = "DataSet1"
        Me.DataSet11.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'AxOneWaySerial1
        '
        Me.AxOneWaySerial1.Location = New System.Drawing.Point(0, 0)
        Me.AxOneWaySerial1.Name = "AxOneWaySerial1"
        Me.AxOneWaySerial1.OcxState = CType(resources.GetObject("AxOneWaySerial1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxOneWaySerial1.Size = New System.Drawing.Size(32, 32)
        Me.AxOneWaySerial1.TabIndex = 0
        '
        'TransactionsBindingSource
        '
        Me.TransactionsBindingSource.DataSource = GetType(ST2008_1.SimplyTrackimp.transactions)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 588)
        Me.Controls.Add(Me.KryptonSplitContainer2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Simply Track"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.KryptonSplitContainer1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer1.ResumeLayout(False)
        CType(Me.Leftnav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage9.ResumeLayout(False)
        CType(Me.KryptonPage10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage10.ResumeLayout(False)
        CType(Me.KryptonPage12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage12.ResumeLayout(False)
        CType(Me.split2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.split2.Panel1.ResumeLayout(False)
        CType(Me.split2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.split2.Panel2.ResumeLayout(False)
        CType(Me.split2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.split2.ResumeLayout(False)
        CType(Me.KryptonNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonNavigator1.ResumeLayout(False)
        CType(Me.KryptonPage20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage20.ResumeLayout(False)
        CType(Me.KryptonPage14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage14.ResumeLayout(False)
        CType(Me.acctnav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.acctnav.ResumeLayout(False)
        CType(Me.KryptonPage6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage6.ResumeLayout(False)
        Me.KryptonPage6.PerformLayout()
        CType(Me.KryptonPage7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage7.ResumeLayout(False)
        Me.KryptonPage7.PerformLayout()
        CType(Me.KryptonPage15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage15.ResumeLayout(False)
        CType(Me.Impnav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Impnav.ResumeLayout(False)
        CType(Me.KryptonPage1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer5.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer5.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer5.ResumeLayout(False)
        CType(Me.KryptonGroup2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup2.Panel.ResumeLayout(False)
        Me.KryptonGroup2.Panel.PerformLayout()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup2.ResumeLayout(False)
        CType(Me.impstep1Nav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.impstep1Nav.ResumeLayout(False)
        CType(Me.KryptonPage21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage21.ResumeLayout(False)
        CType(Me.impGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.impGroup1.Panel.ResumeLayout(False)
        Me.impGroup1.Panel.PerformLayout()
        CType(Me.impGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.impGroup1.ResumeLayout(False)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        CType(Me.KryptonPage22, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage22.ResumeLayout(False)
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        CType(Me.KryptonPage2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer6.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer6.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer6.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer6.Panel2.ResumeLayout(False)
        Me.KryptonSplitContainer6.Panel2.PerformLayout()
        CType(Me.KryptonSplitContainer6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer6.ResumeLayout(False)
        CType(Me.impnav2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.impnav2.ResumeLayout(False)
        CType(Me.Filepage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Filepage.ResumeLayout(False)
        CType(Me.mapgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Onlinepage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Onlinepage.ResumeLayout(False)
        CType(Me.KryptonGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.Panel.ResumeLayout(False)
        Me.KryptonGroup1.Panel.PerformLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.ResumeLayout(False)
        CType(Me.KryptonGroup3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup3.Panel.ResumeLayout(False)
        Me.KryptonGroup3.Panel.PerformLayout()
        CType(Me.KryptonGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup3.ResumeLayout(False)
        CType(Me.fimport1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fimport1.ResumeLayout(False)
        CType(Me.mapgrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage3.ResumeLayout(False)
        CType(Me.KryptonSplitContainer3.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer3.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer3.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer3.ResumeLayout(False)
        CType(Me.impnav1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.impnav1.ResumeLayout(False)
        CType(Me.stocks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stocks.ResumeLayout(False)
        CType(Me.transgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.Options, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Options.ResumeLayout(False)
        CType(Me.Optiongrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage16.ResumeLayout(False)
        CType(Me.tradenav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tradenav.ResumeLayout(False)
        CType(Me.tradenavp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tradenavp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tradenavp3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage17.ResumeLayout(False)
        CType(Me.Matchnav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Matchnav.ResumeLayout(False)
        CType(Me.matchnavp3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.matchnavp3.ResumeLayout(False)
        Me.matchnavp3.PerformLayout()
        CType(Me.expireoptpage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.matchnavp1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.matchnavp1.ResumeLayout(False)
        CType(Me.matchnav1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.matchnav1.ResumeLayout(False)
        CType(Me.KryptonPage13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage13.ResumeLayout(False)
        CType(Me.KryptonSplitContainer8.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer8.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer8.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer8.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer8.ResumeLayout(False)
        CType(Me.matchgridall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.totgridall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage4.ResumeLayout(False)
        CType(Me.KryptonSplitContainer4.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer4.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer4.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer4.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer4.ResumeLayout(False)
        CType(Me.matchgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.totgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage5.ResumeLayout(False)
        CType(Me.KryptonSplitContainer7.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer7.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer7.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer7.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer7.ResumeLayout(False)
        CType(Me.optmatchgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.opttotgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.matchnavp2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.matchnavp2.ResumeLayout(False)
        CType(Me.Matchnav2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Matchnav2.ResumeLayout(False)
        CType(Me.KryptonPage23, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage23.ResumeLayout(False)
        CType(Me.umstockgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextmatchedMenuStrip1.ResumeLayout(False)
        CType(Me.KryptonPage24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage24.ResumeLayout(False)
        CType(Me.umoptgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage18.ResumeLayout(False)
        CType(Me.reportsgroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.reportsgroup.Panel.ResumeLayout(False)
        Me.reportsgroup.Panel.PerformLayout()
        CType(Me.reportsgroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.reportsgroup.ResumeLayout(False)
        CType(Me.AxOneWay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.leftgroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.leftgroup.Panel.ResumeLayout(False)
        CType(Me.leftgroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.leftgroup.ResumeLayout(False)
        CType(Me.rightgroup.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rightgroup.Panel.ResumeLayout(False)
        CType(Me.rightgroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rightgroup.ResumeLayout(False)
        CType(Me.KryptonPage25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage26, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage26.ResumeLayout(False)
        CType(Me.KryptonPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel3.ResumeLayout(False)
        Me.KryptonPanel3.PerformLayout()
        CType(Me.KryptonPage19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage19.ResumeLayout(False)
        CType(Me.KryptonSplitContainer9.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer9.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer9.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer9.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer9.ResumeLayout(False)
        CType(Me.marketgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tracknav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tracknav.ResumeLayout(False)
        CType(Me.KryptonPage27, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage27.ResumeLayout(False)
        CType(Me.KryptonSplitContainer10.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer10.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer10.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer10.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer10.ResumeLayout(False)
        CType(Me.currGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.currGridView_totals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage28, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage28.ResumeLayout(False)
        CType(Me.KryptonSplitContainer11.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer11.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer11.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonSplitContainer11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer11.ResumeLayout(False)
        CType(Me.currGridView_wash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage29.ResumeLayout(False)
        CType(Me.KryptonSplitContainer12.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer12.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer12.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer12.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer12.ResumeLayout(False)
        CType(Me.allGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.allGridView_tot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage30, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage30.ResumeLayout(False)
        CType(Me.KryptonSplitContainer13.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer13.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer13.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer13.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer13.ResumeLayout(False)
        CType(Me.optexpiregrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage31, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage31.ResumeLayout(False)
        Me.KryptonPage31.PerformLayout()
        CType(Me.debugpage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.debugpage.ResumeLayout(False)
        CType(Me.KryptonPage35, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage35.ResumeLayout(False)
        CType(Me.KryptonNavigator3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonNavigator3.ResumeLayout(False)
        CType(Me.KryptonPage36, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage36.ResumeLayout(False)
        CType(Me.KryptonSplitContainer14.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer14.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer14.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer14.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer14.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer14.ResumeLayout(False)
        CType(Me.splitgrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage37, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage37.ResumeLayout(False)
        CType(Me.KryptonSplitContainer15.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer15.Panel1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer15.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer15.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer15.ResumeLayout(False)
        CType(Me.namechangeDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage34, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage34.ResumeLayout(False)
        CType(Me.KryptonDataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage32, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage32.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        CType(Me.KryptonGroup4.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup4.Panel.ResumeLayout(False)
        Me.KryptonGroup4.Panel.PerformLayout()
        CType(Me.KryptonGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup4.ResumeLayout(False)
        CType(Me.KryptonGroup5.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup5.Panel.ResumeLayout(False)
        Me.KryptonGroup5.Panel.PerformLayout()
        CType(Me.KryptonGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup5.ResumeLayout(False)
        CType(Me.overview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.overview.ResumeLayout(False)
        CType(Me.KryptonPage33, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage33.ResumeLayout(False)
        Me.KryptonPage33.PerformLayout()
        CType(Me.KryptonPage38, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage38.ResumeLayout(False)
        CType(Me.KryptonSplitContainer16.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer16.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer16.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer16.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer16.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer16.ResumeLayout(False)
        CType(Me.recordNav, System.ComponentModel.ISupportInitialize).EndInit()
        Me.recordNav.ResumeLayout(False)
        CType(Me.KryptonPage39, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage39.ResumeLayout(False)
        Me.KryptonPage39.PerformLayout()
        CType(Me.KryptonPage40, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage40.ResumeLayout(False)
        Me.KryptonPage40.PerformLayout()
        CType(Me.KryptonPage42, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage42.ResumeLayout(False)
        CType(Me.mtmNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mtmNavigator.ResumeLayout(False)
        CType(Me.KryptonPage46, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage46.ResumeLayout(False)
        Me.KryptonPage46.PerformLayout()
        CType(Me.KryptonPage43, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage43.ResumeLayout(False)
        CType(Me.KryptonSplitContainer17.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer17.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer17.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer17.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer17.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer17, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer17.ResumeLayout(False)
        CType(Me.mtmGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonPage41, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage41.ResumeLayout(False)
        Me.KryptonPage41.PerformLayout()
        CType(Me.KryptonPage44, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPage44.ResumeLayout(False)
        Me.KryptonPage44.PerformLayout()
        CType(Me.KryptonSplitContainer18.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer18.Panel1.ResumeLayout(False)
        Me.KryptonSplitContainer18.Panel1.PerformLayout()
        CType(Me.KryptonSplitContainer18.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer18.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer18, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer18.ResumeLayout(False)
        CType(Me.KryptonGroup6.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup6.Panel.ResumeLayout(False)
        Me.KryptonGroup6.Panel.PerformLayout()
        CType(Me.KryptonGroup6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup6.ResumeLayout(False)
        CType(Me.assignopt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.assignstock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonHeaderGroup3.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup3.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup3.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup3.ResumeLayout(False)
        CType(Me.split4.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.split4.Panel1.ResumeLayout(False)
        CType(Me.split4.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.split4.Panel2.ResumeLayout(False)
        CType(Me.split4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.split4.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1.Panel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.PerformLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        CType(Me.KryptonSplitContainer2.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonSplitContainer2.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.KryptonSplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonSplitContainer2.ResumeLayout(False)
        CType(Me.KryptonPage8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataSet11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxOneWaySerial1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TransactionsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
