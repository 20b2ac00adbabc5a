Namespace RenteVan
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(settings))
        Me.Btn_ApplySettings = New System.Windows.Forms.Button()
        Me.Btn_CancelSettings = New System.Windows.Forms.Button()
        Me.rand_order_toggle = New System.Windows.Forms.CheckBox()
        Me.ledpanel = New System.Windows.Forms.Panel()
        Me.Led_m_label = New System.Windows.Forms.Label()
        Me.Led_pb_label = New System.Windows.Forms.Label()
        Me.lft_btn_label = New System.Windows.Forms.Label()
        Me.rt_btn_label = New System.Windows.Forms.Label()
        Me.cnoff_btn_label = New System.Windows.Forms.Label()
        Me.deftrig_label = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.preview_rad = New System.Windows.Forms.RadioButton()
        Me.scan_rad = New System.Windows.Forms.RadioButton()
        Me.smooth_rad = New System.Windows.Forms.RadioButton()
        Me.auto_sf_rate = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cut_bi = New System.Windows.Forms.CheckBox()
        Me.oc_trig = New System.Windows.Forms.CheckBox()
        Me.om_trig = New System.Windows.Forms.CheckBox()
        Me.om_port = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ledpanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_ApplySettings
        '
        Me.Btn_ApplySettings.Location = New System.Drawing.Point(107, 343)
        Me.Btn_ApplySettings.Name = "Btn_ApplySettings"
        Me.Btn_ApplySettings.Size = New System.Drawing.Size(75, 23)
        Me.Btn_ApplySettings.TabIndex = 0
        Me.Btn_ApplySettings.Text = "Apply"
        Me.Btn_ApplySettings.UseVisualStyleBackColor = True
        '
        'Btn_CancelSettings
        '
        Me.Btn_CancelSettings.Location = New System.Drawing.Point(186, 343)
        Me.Btn_CancelSettings.Name = "Btn_CancelSettings"
        Me.Btn_CancelSettings.Size = New System.Drawing.Size(75, 23)
        Me.Btn_CancelSettings.TabIndex = 1
        Me.Btn_CancelSettings.Text = "Cancel"
        Me.Btn_CancelSettings.UseVisualStyleBackColor = True
        '
        'rand_order_toggle
        '
        Me.rand_order_toggle.AutoSize = True
        Me.rand_order_toggle.Checked = True
        Me.rand_order_toggle.CheckState = System.Windows.Forms.CheckState.Checked
        Me.rand_order_toggle.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.rand_order_toggle.Location = New System.Drawing.Point(111, 28)
        Me.rand_order_toggle.Name = "rand_order_toggle"
        Me.rand_order_toggle.Size = New System.Drawing.Size(165, 16)
        Me.rand_order_toggle.TabIndex = 4
        Me.rand_order_toggle.Text = "Random ledwall trigger order:"
        Me.rand_order_toggle.UseVisualStyleBackColor = True
        '
        'ledpanel
        '
        Me.ledpanel.BackColor = System.Drawing.Color.Orange
        Me.ledpanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledpanel.Controls.Add(Me.Led_m_label)
        Me.ledpanel.Controls.Add(Me.Led_pb_label)
        Me.ledpanel.Controls.Add(Me.lft_btn_label)
        Me.ledpanel.Controls.Add(Me.rt_btn_label)
        Me.ledpanel.Controls.Add(Me.cnoff_btn_label)
        Me.ledpanel.Controls.Add(Me.deftrig_label)
        Me.ledpanel.Location = New System.Drawing.Point(101, 153)
        Me.ledpanel.Name = "ledpanel"
        Me.ledpanel.Size = New System.Drawing.Size(175, 79)
        Me.ledpanel.TabIndex = 6
        '
        'Led_m_label
        '
        Me.Led_m_label.AutoSize = True
        Me.Led_m_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Led_m_label.Location = New System.Drawing.Point(3, 41)
        Me.Led_m_label.Name = "Led_m_label"
        Me.Led_m_label.Size = New System.Drawing.Size(47, 11)
        Me.Led_m_label.TabIndex = 6
        Me.Led_m_label.Text = "shift(rt)"
        '
        'Led_pb_label
        '
        Me.Led_pb_label.AutoSize = True
        Me.Led_pb_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Led_pb_label.Location = New System.Drawing.Point(3, 26)
        Me.Led_pb_label.Name = "Led_pb_label"
        Me.Led_pb_label.Size = New System.Drawing.Size(47, 11)
        Me.Led_pb_label.TabIndex = 5
        Me.Led_pb_label.Text = "shift(rt)"
        '
        'lft_btn_label
        '
        Me.lft_btn_label.AutoSize = True
        Me.lft_btn_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lft_btn_label.Location = New System.Drawing.Point(7, 62)
        Me.lft_btn_label.Name = "lft_btn_label"
        Me.lft_btn_label.Size = New System.Drawing.Size(61, 11)
        Me.lft_btn_label.TabIndex = 3
        Me.lft_btn_label.Text = """left scan"" btn"
        '
        'rt_btn_label
        '
        Me.rt_btn_label.AutoSize = True
        Me.rt_btn_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rt_btn_label.Location = New System.Drawing.Point(153, 26)
        Me.rt_btn_label.Name = "rt_btn_label"
        Me.rt_btn_label.Size = New System.Drawing.Size(19, 11)
        Me.rt_btn_label.TabIndex = 2
        Me.rt_btn_label.Text = "(rt)"
        '
        'cnoff_btn_label
        '
        Me.cnoff_btn_label.AutoSize = True
        Me.cnoff_btn_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cnoff_btn_label.Location = New System.Drawing.Point(62, 4)
        Me.cnoff_btn_label.Name = "cnoff_btn_label"
        Me.cnoff_btn_label.Size = New System.Drawing.Size(51, 12)
        Me.cnoff_btn_label.TabIndex = 1
        Me.cnoff_btn_label.Text = "SF Drums"
        '
        'deftrig_label
        '
        Me.deftrig_label.AutoSize = True
        Me.deftrig_label.BackColor = System.Drawing.Color.Transparent
        Me.deftrig_label.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deftrig_label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deftrig_label.ForeColor = System.Drawing.Color.Black
        Me.deftrig_label.Location = New System.Drawing.Point(57, 29)
        Me.deftrig_label.Name = "deftrig_label"
        Me.deftrig_label.Size = New System.Drawing.Size(102, 25)
        Me.deftrig_label.TabIndex = 0
        Me.deftrig_label.Text = "Mod LEDWall 1 "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(99, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(204, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Label2"
        '
        'preview_rad
        '
        Me.preview_rad.AutoSize = True
        Me.preview_rad.Checked = True
        Me.preview_rad.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.preview_rad.Location = New System.Drawing.Point(85, 118)
        Me.preview_rad.Name = "preview_rad"
        Me.preview_rad.Size = New System.Drawing.Size(53, 16)
        Me.preview_rad.TabIndex = 8
        Me.preview_rad.TabStop = True
        Me.preview_rad.Text = "preview"
        Me.preview_rad.UseVisualStyleBackColor = True
        '
        'scan_rad
        '
        Me.scan_rad.AutoSize = True
        Me.scan_rad.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.scan_rad.Location = New System.Drawing.Point(164, 118)
        Me.scan_rad.Name = "scan_rad"
        Me.scan_rad.Size = New System.Drawing.Size(41, 16)
        Me.scan_rad.TabIndex = 9
        Me.scan_rad.Text = "scan"
        Me.scan_rad.UseVisualStyleBackColor = True
        '
        'smooth_rad
        '
        Me.smooth_rad.AutoSize = True
        Me.smooth_rad.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.smooth_rad.Location = New System.Drawing.Point(237, 118)
        Me.smooth_rad.Name = "smooth_rad"
        Me.smooth_rad.Size = New System.Drawing.Size(48, 16)
        Me.smooth_rad.TabIndex = 10
        Me.smooth_rad.Text = "smooth"
        Me.smooth_rad.UseVisualStyleBackColor = True
        '
        'auto_sf_rate
        '
        Me.auto_sf_rate.AutoSize = True
        Me.auto_sf_rate.Checked = True
        Me.auto_sf_rate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.auto_sf_rate.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.auto_sf_rate.Location = New System.Drawing.Point(111, 50)
        Me.auto_sf_rate.Name = "auto_sf_rate"
        Me.auto_sf_rate.Size = New System.Drawing.Size(158, 16)
        Me.auto_sf_rate.TabIndex = 11
        Me.auto_sf_rate.Text = "Auto-reset upon sf trigger"
        Me.auto_sf_rate.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(327, 12)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Live Drum Set Options: Auto-triggered per if ""auto-sf-rate""  "
        '
        'cut_bi
        '
        Me.cut_bi.AutoSize = True
        Me.cut_bi.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.cut_bi.Location = New System.Drawing.Point(111, 275)
        Me.cut_bi.Name = "cut_bi"
        Me.cut_bi.Size = New System.Drawing.Size(150, 16)
        Me.cut_bi.TabIndex = 13
        Me.cut_bi.Text = "SF: Cut back in if finished"
        Me.cut_bi.UseVisualStyleBackColor = True
        '
        'oc_trig
        '
        Me.oc_trig.AutoSize = True
        Me.oc_trig.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.oc_trig.Location = New System.Drawing.Point(111, 298)
        Me.oc_trig.Name = "oc_trig"
        Me.oc_trig.Size = New System.Drawing.Size(108, 16)
        Me.oc_trig.TabIndex = 14
        Me.oc_trig.Text = "Override Ft + Cam"
        Me.oc_trig.UseVisualStyleBackColor = True
        '
        'om_trig
        '
        Me.om_trig.AutoSize = True
        Me.om_trig.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.om_trig.Location = New System.Drawing.Point(111, 321)
        Me.om_trig.Name = "om_trig"
        Me.om_trig.Size = New System.Drawing.Size(96, 16)
        Me.om_trig.TabIndex = 15
        Me.om_trig.Text = "Override Modes"
        Me.om_trig.UseVisualStyleBackColor = True
        Me.om_trig.Visible = False
        '
        'om_port
        '
        Me.om_port.AutoCompleteCustomSource.AddRange(New String() {"none", "A", "B"})
        Me.om_port.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.om_port.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.om_port.FormattingEnabled = True
        Me.om_port.Items.AddRange(New Object() {"none", "A", "B"})
        Me.om_port.Location = New System.Drawing.Point(206, 320)
        Me.om_port.Name = "om_port"
        Me.om_port.Size = New System.Drawing.Size(55, 17)
        Me.om_port.TabIndex = 16
        Me.om_port.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.World, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(266, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 12)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Port"
        Me.Label3.Visible = False
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(4.0!, 5.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 379)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.om_port)
        Me.Controls.Add(Me.om_trig)
        Me.Controls.Add(Me.oc_trig)
        Me.Controls.Add(Me.cut_bi)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.auto_sf_rate)
        Me.Controls.Add(Me.smooth_rad)
        Me.Controls.Add(Me.scan_rad)
        Me.Controls.Add(Me.preview_rad)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ledpanel)
        Me.Controls.Add(Me.rand_order_toggle)
        Me.Controls.Add(Me.Btn_CancelSettings)
        Me.Controls.Add(Me.Btn_ApplySettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "settings"
        Me.Text = "WELDENEX GBoxM Settings"
        Me.ledpanel.ResumeLayout(False)
        Me.ledpanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Btn_ApplySettings As System.Windows.Forms.Button
    Friend WithEvents Btn_CancelSettings As System.Windows.Forms.Button
    Friend WithEvents rand_order_toggle As System.Windows.Forms.CheckBox
    Friend WithEvents ledpanel As System.Windows.Forms.Panel
    Friend WithEvents lft_btn_label As System.Windows.Forms.Label
    Friend WithEvents rt_btn_label As System.Windows.Forms.Label
    Friend WithEvents cnoff_btn_label As System.Windows.Forms.Label
    Friend WithEvents deftrig_label As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents preview_rad As System.Windows.Forms.RadioButton
    Friend WithEvents scan_rad As System.Windows.Forms.RadioButton
    Friend WithEvents smooth_rad As System.Windows.Forms.RadioButton
    Friend WithEvents auto_sf_rate As System.Windows.Forms.CheckBox
    Friend WithEvents Led_pb_label As System.Windows.Forms.Label
    Friend WithEvents Led_m_label As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cut_bi As System.Windows.Forms.CheckBox
    Friend WithEvents oc_trig As System.Windows.Forms.CheckBox
    Friend WithEvents om_trig As System.Windows.Forms.CheckBox
    Friend WithEvents om_port As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
End Namespace
