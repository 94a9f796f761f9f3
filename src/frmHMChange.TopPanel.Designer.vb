Partial Class frmHMChange
    Inherits DevComponents.DotNetBar.OfficeForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart15()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHMChange))
        Me.btnC1Save.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnC1Save.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnC1Save.Location = New System.Drawing.Point(818, 27)
        Me.btnC1Save.Name = "btnC1Save"
        Me.btnC1Save.Size = New System.Drawing.Size(61, 54)
        Me.btnC1Save.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnC1Save.SymbolColor = System.Drawing.Color.White
        Me.btnC1Save.TabIndex = 509
        Me.btnC1Save.TabStop = False
        Me.btnC1Save.Text = "저장"
        Me.btnC1Save.TextColor = System.Drawing.Color.White
        '
        'tcn4
        '
        Me.tcn4.AttachedControl = Me.TabControlPanel4
        Me.tcn4.Name = "tcn4"
        Me.tcn4.Text = "통증정도평가도구 "
        '
        'pnl00Top
        '
        Me.pnl00Top.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnl00Top.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.pnl00Top.Controls.Add(Me.LabelX3)
        Me.pnl00Top.Controls.Add(Me.cmbFormChoice)
        Me.pnl00Top.DisabledBackColor = System.Drawing.Color.Empty
        Me.pnl00Top.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl00Top.Location = New System.Drawing.Point(0, 0)
        Me.pnl00Top.Name = "pnl00Top"
        Me.pnl00Top.Size = New System.Drawing.Size(1146, 40)
        Me.pnl00Top.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.pnl00Top.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.pnl00Top.Style.BackColor2.Color = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(239, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnl00Top.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.pnl00Top.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.pnl00Top.Style.GradientAngle = 90
        Me.pnl00Top.TabIndex = 1
        '
        'LabelX3
        '
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.Location = New System.Drawing.Point(13, 10)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(69, 23)
        Me.LabelX3.TabIndex = 1
        Me.LabelX3.Text = "서식선택"
        '
        'cmbFormChoice
        '
        Me.cmbFormChoice.DisplayMember = "Text"
        Me.cmbFormChoice.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbFormChoice.FormattingEnabled = True
        Me.cmbFormChoice.ItemHeight = 15
        Me.cmbFormChoice.Location = New System.Drawing.Point(86, 9)
        Me.cmbFormChoice.Name = "cmbFormChoice"
        Me.cmbFormChoice.Size = New System.Drawing.Size(148, 21)
        Me.cmbFormChoice.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.cmbFormChoice.TabIndex = 0
        Me.cmbFormChoice.Visible = False
        '
        'btnA2Origin
        '
        Me.btnA2Origin.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnA2Origin.BackColor = System.Drawing.Color.CadetBlue
        Me.btnA2Origin.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnA2Origin.Font = New System.Drawing.Font("굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.btnA2Origin.Location = New System.Drawing.Point(585, 21)
        Me.btnA2Origin.Name = "btnA2Origin"
        Me.btnA2Origin.Size = New System.Drawing.Size(127, 25)
        Me.btnA2Origin.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnA2Origin.SymbolColor = System.Drawing.Color.White
        Me.btnA2Origin.TabIndex = 556
        Me.btnA2Origin.TabStop = False
        Me.btnA2Origin.Text = "기본문구입력(전체)"
        Me.btnA2Origin.TextColor = System.Drawing.Color.White
        '
        'frmHMChange
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1146, 893)
        Me.Controls.Add(Me.pnlBack)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHMChange"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "항목 변경"
        Me.pnlBack.ResumeLayout(False)
        Me.pnl00Main.ResumeLayout(False)
        CType(Me.FormTabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FormTabControl.ResumeLayout(False)
        Me.TabControlPanel2.ResumeLayout(False)
        CType(Me.PanelControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl4.ResumeLayout(False)
        Me.PanelControl4.PerformLayout()
        CType(Me.txtA2_9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtA2_0.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlPanel1.ResumeLayout(False)
        Me.PanelEx2.ResumeLayout(False)
        Me.pnlNS02.ResumeLayout(False)
        CType(Me.sprNS02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprNS02_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNS01.ResumeLayout(False)
        CType(Me.sprNS01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprNS01_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx3.ResumeLayout(False)
        Me.TabControlPanel3.ResumeLayout(False)
        Me.PanelEx5.ResumeLayout(False)
        CType(Me.SprYokchang2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprYokchang2_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx9.ResumeLayout(False)
        CType(Me.SprYokchang, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprYokchang_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx11.ResumeLayout(False)
        Me.PanelEx13.ResumeLayout(False)
        Me.TabControlPanel8.ResumeLayout(False)
        CType(Me.PanelControl3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pnljjd_Right, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnljjd_Right.ResumeLayout(False)
        CType(Me.JjdSpread2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJJD2_성인, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl2.ResumeLayout(False)
        Me.PanelControl2.PerformLayout()
        CType(Me.pnljjd_Left, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnljjd_Left.ResumeLayout(False)
        CType(Me.JjdSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprJJD1_소아, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        Me.PanelEx10.ResumeLayout(False)
        Me.TabControlPanel7.ResumeLayout(False)
        Me.PanelEx6.ResumeLayout(False)
        CType(Me.CdrChangeSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprCDRchg_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx4.ResumeLayout(False)
        Me.TabControlPanel6.ResumeLayout(False)
        Me.pnlE1Main.ResumeLayout(False)
        CType(Me.GdsChangeSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprGDSchg_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlE1Top.ResumeLayout(False)
        Me.TabControlPanel5.ResumeLayout(False)
        Me.pnlD1Main.ResumeLayout(False)
        Me.B03Panel.ResumeLayout(False)
        CType(Me.sprMMSEblue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMMSEblue_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B02Panel.ResumeLayout(False)
        CType(Me.sprMMSEred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprMMSEred_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.B01Panel.ResumeLayout(False)
        CType(Me.MmseChangeSpread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprMMSEChg_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlD1Top.ResumeLayout(False)
        Me.TabControlPanel4.ResumeLayout(False)
        Me.PanelEx1.ResumeLayout(False)
        Me.PanelEx14.ResumeLayout(False)
        Me.PanelEx14.PerformLayout()
        CType(Me.txtFlaccExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFpsExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVasExp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx12.ResumeLayout(False)
        CType(Me.txtPainTitle.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEx8.ResumeLayout(False)
        Me.PanelEx7.ResumeLayout(False)
        Me.pnl00Top.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
