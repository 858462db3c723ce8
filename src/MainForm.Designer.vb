<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.gbVC = New System.Windows.Forms.GroupBox()
        Me.tbcl_particle_fallback_multiplier = New System.Windows.Forms.TextBox()
        Me.lblcl_particle_fallback_multiplier = New System.Windows.Forms.Label()
        Me.tbcl_particle_fallback_base = New System.Windows.Forms.TextBox()
        Me.lblcl_particle_fallback_base = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DONATEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LowestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnOutput = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.llBELVILOR = New System.Windows.Forms.LinkLabel()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.tbmat_forceaniso = New System.Windows.Forms.TextBox()
        Me.lblmat_forceaniso = New System.Windows.Forms.Label()
        Me.tbmat_picmip = New System.Windows.Forms.TextBox()
        Me.lblmat_picmip = New System.Windows.Forms.Label()
        Me.tbdvs_enable = New System.Windows.Forms.TextBox()
        Me.lbldvs_enable = New System.Windows.Forms.Label()
        Me.tbdvs_gpuframetime_min = New System.Windows.Forms.TextBox()
        Me.lbldvs_gpuframetime_min = New System.Windows.Forms.Label()
        Me.tbdvs_gpuframetime_max = New System.Windows.Forms.TextBox()
        Me.lbldvs_gpuframetime_max = New System.Windows.Forms.Label()
        Me.tbr_lod_switch_scale = New System.Windows.Forms.TextBox()
        Me.lblr_lod_switch_scale = New System.Windows.Forms.Label()
        Me.tbmat_antialias_mode = New System.Windows.Forms.TextBox()
        Me.lblmat_antialias_mode = New System.Windows.Forms.Label()
        Me.tbcsm_enabled = New System.Windows.Forms.TextBox()
        Me.lblcsm_enabled = New System.Windows.Forms.Label()
        Me.tbcsm_coverage = New System.Windows.Forms.TextBox()
        Me.lblcsm_coverage = New System.Windows.Forms.Label()
        Me.tbcsm_cascade_res = New System.Windows.Forms.TextBox()
        Me.lblcsm_cascade_res = New System.Windows.Forms.Label()
        Me.tbfadeDistScale = New System.Windows.Forms.TextBox()
        Me.lblfadeDistScale = New System.Windows.Forms.Label()
        Me.tbOutput = New System.Windows.Forms.RichTextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbVC.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.apwordsforprogram300
        Me.PictureBox1.Location = New System.Drawing.Point(12, 27)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(300, 112)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        '
        'gbVC
        '
        Me.gbVC.Controls.Add(Me.tbfadeDistScale)
        Me.gbVC.Controls.Add(Me.lblfadeDistScale)
        Me.gbVC.Controls.Add(Me.tbcsm_cascade_res)
        Me.gbVC.Controls.Add(Me.lblcsm_cascade_res)
        Me.gbVC.Controls.Add(Me.tbcsm_coverage)
        Me.gbVC.Controls.Add(Me.lblcsm_coverage)
        Me.gbVC.Controls.Add(Me.tbcsm_enabled)
        Me.gbVC.Controls.Add(Me.lblcsm_enabled)
        Me.gbVC.Controls.Add(Me.tbmat_antialias_mode)
        Me.gbVC.Controls.Add(Me.lblmat_antialias_mode)
        Me.gbVC.Controls.Add(Me.tbr_lod_switch_scale)
        Me.gbVC.Controls.Add(Me.lblr_lod_switch_scale)
        Me.gbVC.Controls.Add(Me.tbdvs_gpuframetime_max)
        Me.gbVC.Controls.Add(Me.lbldvs_gpuframetime_max)
        Me.gbVC.Controls.Add(Me.tbdvs_gpuframetime_min)
        Me.gbVC.Controls.Add(Me.lbldvs_gpuframetime_min)
        Me.gbVC.Controls.Add(Me.tbdvs_enable)
        Me.gbVC.Controls.Add(Me.lbldvs_enable)
        Me.gbVC.Controls.Add(Me.tbmat_picmip)
        Me.gbVC.Controls.Add(Me.lblmat_picmip)
        Me.gbVC.Controls.Add(Me.tbmat_forceaniso)
        Me.gbVC.Controls.Add(Me.lblmat_forceaniso)
        Me.gbVC.Controls.Add(Me.tbcl_particle_fallback_multiplier)
        Me.gbVC.Controls.Add(Me.lblcl_particle_fallback_multiplier)
        Me.gbVC.Controls.Add(Me.tbcl_particle_fallback_base)
        Me.gbVC.Controls.Add(Me.lblcl_particle_fallback_base)
        Me.gbVC.Location = New System.Drawing.Point(12, 145)
        Me.gbVC.Name = "gbVC"
        Me.gbVC.Size = New System.Drawing.Size(300, 306)
        Me.gbVC.TabIndex = 2
        Me.gbVC.TabStop = False
        Me.gbVC.Text = "videoconfig.txt"
        '
        'tbcl_particle_fallback_multiplier
        '
        Me.tbcl_particle_fallback_multiplier.Location = New System.Drawing.Point(218, 35)
        Me.tbcl_particle_fallback_multiplier.Name = "tbcl_particle_fallback_multiplier"
        Me.tbcl_particle_fallback_multiplier.Size = New System.Drawing.Size(64, 20)
        Me.tbcl_particle_fallback_multiplier.TabIndex = 3
        '
        'lblcl_particle_fallback_multiplier
        '
        Me.lblcl_particle_fallback_multiplier.AutoSize = True
        Me.lblcl_particle_fallback_multiplier.Location = New System.Drawing.Point(15, 38)
        Me.lblcl_particle_fallback_multiplier.Name = "lblcl_particle_fallback_multiplier"
        Me.lblcl_particle_fallback_multiplier.Size = New System.Drawing.Size(144, 13)
        Me.lblcl_particle_fallback_multiplier.TabIndex = 2
        Me.lblcl_particle_fallback_multiplier.Text = "cl_particle_fallback_multiplier"
        '
        'tbcl_particle_fallback_base
        '
        Me.tbcl_particle_fallback_base.Location = New System.Drawing.Point(218, 13)
        Me.tbcl_particle_fallback_base.Name = "tbcl_particle_fallback_base"
        Me.tbcl_particle_fallback_base.Size = New System.Drawing.Size(64, 20)
        Me.tbcl_particle_fallback_base.TabIndex = 1
        '
        'lblcl_particle_fallback_base
        '
        Me.lblcl_particle_fallback_base.AutoSize = True
        Me.lblcl_particle_fallback_base.Location = New System.Drawing.Point(15, 16)
        Me.lblcl_particle_fallback_base.Name = "lblcl_particle_fallback_base"
        Me.lblcl_particle_fallback_base.Size = New System.Drawing.Size(127, 13)
        Me.lblcl_particle_fallback_base.TabIndex = 0
        Me.lblcl_particle_fallback_base.Text = "cl_particle_fallback_base"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.DONATEToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(765, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DefaultToolStripMenuItem, Me.LowestToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'DONATEToolStripMenuItem
        '
        Me.DONATEToolStripMenuItem.BackColor = System.Drawing.Color.Firebrick
        Me.DONATEToolStripMenuItem.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.DONATEToolStripMenuItem.Name = "DONATEToolStripMenuItem"
        Me.DONATEToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.DONATEToolStripMenuItem.Text = "DONATE"
        '
        'DefaultToolStripMenuItem
        '
        Me.DefaultToolStripMenuItem.Name = "DefaultToolStripMenuItem"
        Me.DefaultToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DefaultToolStripMenuItem.Text = "Default"
        '
        'LowestToolStripMenuItem
        '
        Me.LowestToolStripMenuItem.Name = "LowestToolStripMenuItem"
        Me.LowestToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.LowestToolStripMenuItem.Text = "Lowest"
        '
        'btnOutput
        '
        Me.btnOutput.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnOutput.Location = New System.Drawing.Point(318, 428)
        Me.btnOutput.Name = "btnOutput"
        Me.btnOutput.Size = New System.Drawing.Size(75, 23)
        Me.btnOutput.TabIndex = 4
        Me.btnOutput.Text = "Output"
        Me.btnOutput.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(399, 428)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 5
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'llBELVILOR
        '
        Me.llBELVILOR.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.llBELVILOR.AutoSize = True
        Me.llBELVILOR.Location = New System.Drawing.Point(623, 433)
        Me.llBELVILOR.Name = "llBELVILOR"
        Me.llBELVILOR.Size = New System.Drawing.Size(130, 13)
        Me.llBELVILOR.TabIndex = 45
        Me.llBELVILOR.TabStop = True
        Me.llBELVILOR.Text = "tweaks.example"
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(480, 433)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(53, 13)
        Me.lblStatus.TabIndex = 46
        Me.lblStatus.Text = "STATUS:"
        '
        'tbmat_forceaniso
        '
        Me.tbmat_forceaniso.Location = New System.Drawing.Point(218, 57)
        Me.tbmat_forceaniso.Name = "tbmat_forceaniso"
        Me.tbmat_forceaniso.Size = New System.Drawing.Size(64, 20)
        Me.tbmat_forceaniso.TabIndex = 5
        '
        'lblmat_forceaniso
        '
        Me.lblmat_forceaniso.AutoSize = True
        Me.lblmat_forceaniso.Location = New System.Drawing.Point(15, 60)
        Me.lblmat_forceaniso.Name = "lblmat_forceaniso"
        Me.lblmat_forceaniso.Size = New System.Drawing.Size(79, 13)
        Me.lblmat_forceaniso.TabIndex = 4
        Me.lblmat_forceaniso.Text = "mat_forceaniso"
        '
        'tbmat_picmip
        '
        Me.tbmat_picmip.Location = New System.Drawing.Point(218, 79)
        Me.tbmat_picmip.Name = "tbmat_picmip"
        Me.tbmat_picmip.Size = New System.Drawing.Size(64, 20)
        Me.tbmat_picmip.TabIndex = 7
        '
        'lblmat_picmip
        '
        Me.lblmat_picmip.AutoSize = True
        Me.lblmat_picmip.Location = New System.Drawing.Point(15, 82)
        Me.lblmat_picmip.Name = "lblmat_picmip"
        Me.lblmat_picmip.Size = New System.Drawing.Size(60, 13)
        Me.lblmat_picmip.TabIndex = 6
        Me.lblmat_picmip.Text = "mat_picmip"
        '
        'tbdvs_enable
        '
        Me.tbdvs_enable.Location = New System.Drawing.Point(218, 101)
        Me.tbdvs_enable.Name = "tbdvs_enable"
        Me.tbdvs_enable.Size = New System.Drawing.Size(64, 20)
        Me.tbdvs_enable.TabIndex = 9
        '
        'lbldvs_enable
        '
        Me.lbldvs_enable.AutoSize = True
        Me.lbldvs_enable.Location = New System.Drawing.Point(15, 104)
        Me.lbldvs_enable.Name = "lbldvs_enable"
        Me.lbldvs_enable.Size = New System.Drawing.Size(62, 13)
        Me.lbldvs_enable.TabIndex = 8
        Me.lbldvs_enable.Text = "dvs_enable"
        '
        'tbdvs_gpuframetime_min
        '
        Me.tbdvs_gpuframetime_min.Location = New System.Drawing.Point(218, 123)
        Me.tbdvs_gpuframetime_min.Name = "tbdvs_gpuframetime_min"
        Me.tbdvs_gpuframetime_min.Size = New System.Drawing.Size(64, 20)
        Me.tbdvs_gpuframetime_min.TabIndex = 11
        '
        'lbldvs_gpuframetime_min
        '
        Me.lbldvs_gpuframetime_min.AutoSize = True
        Me.lbldvs_gpuframetime_min.Location = New System.Drawing.Point(15, 126)
        Me.lbldvs_gpuframetime_min.Name = "lbldvs_gpuframetime_min"
        Me.lbldvs_gpuframetime_min.Size = New System.Drawing.Size(115, 13)
        Me.lbldvs_gpuframetime_min.TabIndex = 10
        Me.lbldvs_gpuframetime_min.Text = "dvs_gpuframetime_min"
        '
        'tbdvs_gpuframetime_max
        '
        Me.tbdvs_gpuframetime_max.Location = New System.Drawing.Point(218, 145)
        Me.tbdvs_gpuframetime_max.Name = "tbdvs_gpuframetime_max"
        Me.tbdvs_gpuframetime_max.Size = New System.Drawing.Size(64, 20)
        Me.tbdvs_gpuframetime_max.TabIndex = 13
        '
        'lbldvs_gpuframetime_max
        '
        Me.lbldvs_gpuframetime_max.AutoSize = True
        Me.lbldvs_gpuframetime_max.Location = New System.Drawing.Point(15, 148)
        Me.lbldvs_gpuframetime_max.Name = "lbldvs_gpuframetime_max"
        Me.lbldvs_gpuframetime_max.Size = New System.Drawing.Size(118, 13)
        Me.lbldvs_gpuframetime_max.TabIndex = 12
        Me.lbldvs_gpuframetime_max.Text = "dvs_gpuframetime_max"
        '
        'tbr_lod_switch_scale
        '
        Me.tbr_lod_switch_scale.Location = New System.Drawing.Point(218, 167)
        Me.tbr_lod_switch_scale.Name = "tbr_lod_switch_scale"
        Me.tbr_lod_switch_scale.Size = New System.Drawing.Size(64, 20)
        Me.tbr_lod_switch_scale.TabIndex = 15
        '
        'lblr_lod_switch_scale
        '
        Me.lblr_lod_switch_scale.AutoSize = True
        Me.lblr_lod_switch_scale.Location = New System.Drawing.Point(15, 170)
        Me.lblr_lod_switch_scale.Name = "lblr_lod_switch_scale"
        Me.lblr_lod_switch_scale.Size = New System.Drawing.Size(97, 13)
        Me.lblr_lod_switch_scale.TabIndex = 14
        Me.lblr_lod_switch_scale.Text = "r_lod_switch_scale"
        '
        'tbmat_antialias_mode
        '
        Me.tbmat_antialias_mode.Location = New System.Drawing.Point(218, 189)
        Me.tbmat_antialias_mode.Name = "tbmat_antialias_mode"
        Me.tbmat_antialias_mode.Size = New System.Drawing.Size(64, 20)
        Me.tbmat_antialias_mode.TabIndex = 17
        '
        'lblmat_antialias_mode
        '
        Me.lblmat_antialias_mode.AutoSize = True
        Me.lblmat_antialias_mode.Location = New System.Drawing.Point(15, 192)
        Me.lblmat_antialias_mode.Name = "lblmat_antialias_mode"
        Me.lblmat_antialias_mode.Size = New System.Drawing.Size(100, 13)
        Me.lblmat_antialias_mode.TabIndex = 16
        Me.lblmat_antialias_mode.Text = "mat_antialias_mode"
        '
        'tbcsm_enabled
        '
        Me.tbcsm_enabled.Location = New System.Drawing.Point(218, 211)
        Me.tbcsm_enabled.Name = "tbcsm_enabled"
        Me.tbcsm_enabled.Size = New System.Drawing.Size(64, 20)
        Me.tbcsm_enabled.TabIndex = 19
        '
        'lblcsm_enabled
        '
        Me.lblcsm_enabled.AutoSize = True
        Me.lblcsm_enabled.Location = New System.Drawing.Point(15, 214)
        Me.lblcsm_enabled.Name = "lblcsm_enabled"
        Me.lblcsm_enabled.Size = New System.Drawing.Size(70, 13)
        Me.lblcsm_enabled.TabIndex = 18
        Me.lblcsm_enabled.Text = "csm_enabled"
        '
        'tbcsm_coverage
        '
        Me.tbcsm_coverage.Location = New System.Drawing.Point(218, 233)
        Me.tbcsm_coverage.Name = "tbcsm_coverage"
        Me.tbcsm_coverage.Size = New System.Drawing.Size(64, 20)
        Me.tbcsm_coverage.TabIndex = 21
        '
        'lblcsm_coverage
        '
        Me.lblcsm_coverage.AutoSize = True
        Me.lblcsm_coverage.Location = New System.Drawing.Point(15, 236)
        Me.lblcsm_coverage.Name = "lblcsm_coverage"
        Me.lblcsm_coverage.Size = New System.Drawing.Size(77, 13)
        Me.lblcsm_coverage.TabIndex = 20
        Me.lblcsm_coverage.Text = "csm_coverage"
        '
        'tbcsm_cascade_res
        '
        Me.tbcsm_cascade_res.Location = New System.Drawing.Point(218, 255)
        Me.tbcsm_cascade_res.Name = "tbcsm_cascade_res"
        Me.tbcsm_cascade_res.Size = New System.Drawing.Size(64, 20)
        Me.tbcsm_cascade_res.TabIndex = 23
        '
        'lblcsm_cascade_res
        '
        Me.lblcsm_cascade_res.AutoSize = True
        Me.lblcsm_cascade_res.Location = New System.Drawing.Point(15, 258)
        Me.lblcsm_cascade_res.Name = "lblcsm_cascade_res"
        Me.lblcsm_cascade_res.Size = New System.Drawing.Size(93, 13)
        Me.lblcsm_cascade_res.TabIndex = 22
        Me.lblcsm_cascade_res.Text = "csm_cascade_res"
        '
        'tbfadeDistScale
        '
        Me.tbfadeDistScale.Location = New System.Drawing.Point(218, 277)
        Me.tbfadeDistScale.Name = "tbfadeDistScale"
        Me.tbfadeDistScale.Size = New System.Drawing.Size(64, 20)
        Me.tbfadeDistScale.TabIndex = 25
        '
        'lblfadeDistScale
        '
        Me.lblfadeDistScale.AutoSize = True
        Me.lblfadeDistScale.Location = New System.Drawing.Point(15, 280)
        Me.lblfadeDistScale.Name = "lblfadeDistScale"
        Me.lblfadeDistScale.Size = New System.Drawing.Size(73, 13)
        Me.lblfadeDistScale.TabIndex = 24
        Me.lblfadeDistScale.Text = "fadeDistScale"
        '
        'tbOutput
        '
        Me.tbOutput.Location = New System.Drawing.Point(318, 27)
        Me.tbOutput.Name = "tbOutput"
        Me.tbOutput.Size = New System.Drawing.Size(435, 393)
        Me.tbOutput.TabIndex = 47
        Me.tbOutput.Text = ""
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 462)
        Me.Controls.Add(Me.tbOutput)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.llBELVILOR)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnOutput)
        Me.Controls.Add(Me.gbVC)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(781, 501)
        Me.MinimumSize = New System.Drawing.Size(781, 501)
        Me.Name = "MainForm"
        Me.Text = "Apex Legends Tweaks"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbVC.ResumeLayout(False)
        Me.gbVC.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents gbVC As GroupBox
    Friend WithEvents tbcl_particle_fallback_multiplier As TextBox
    Friend WithEvents lblcl_particle_fallback_multiplier As Label
    Friend WithEvents tbcl_particle_fallback_base As TextBox
    Friend WithEvents lblcl_particle_fallback_base As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DefaultToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LowestToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DONATEToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnOutput As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents llBELVILOR As LinkLabel
    Friend WithEvents lblStatus As Label
    Friend WithEvents tbcsm_coverage As TextBox
    Friend WithEvents lblcsm_coverage As Label
    Friend WithEvents tbcsm_enabled As TextBox
    Friend WithEvents lblcsm_enabled As Label
    Friend WithEvents tbmat_antialias_mode As TextBox
    Friend WithEvents lblmat_antialias_mode As Label
    Friend WithEvents tbr_lod_switch_scale As TextBox
    Friend WithEvents lblr_lod_switch_scale As Label
    Friend WithEvents tbdvs_gpuframetime_max As TextBox
    Friend WithEvents lbldvs_gpuframetime_max As Label
    Friend WithEvents tbdvs_gpuframetime_min As TextBox
    Friend WithEvents lbldvs_gpuframetime_min As Label
    Friend WithEvents tbdvs_enable As TextBox
    Friend WithEvents lbldvs_enable As Label
    Friend WithEvents tbmat_picmip As TextBox
    Friend WithEvents lblmat_picmip As Label
    Friend WithEvents tbmat_forceaniso As TextBox
    Friend WithEvents lblmat_forceaniso As Label
    Friend WithEvents tbfadeDistScale As TextBox
    Friend WithEvents lblfadeDistScale As Label
    Friend WithEvents tbcsm_cascade_res As TextBox
    Friend WithEvents lblcsm_cascade_res As Label
    Friend WithEvents tbOutput As RichTextBox
End Class
