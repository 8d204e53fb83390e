<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.lblWt1 = New System.Windows.Forms.Label()
        Me.lblWft1 = New System.Windows.Forms.Label()
        Me.lblW1 = New System.Windows.Forms.Label()
        Me.lblSD2 = New System.Windows.Forms.Label()
        Me.ControllerBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.lblP2 = New System.Windows.Forms.Label()
        Me.LblT2 = New System.Windows.Forms.Label()
        Me.lblWt = New System.Windows.Forms.Label()
        Me.lblWft = New System.Windows.Forms.Label()
        Me.lblP = New System.Windows.Forms.Label()
        Me.lblW = New System.Windows.Forms.Label()
        Me.LblT = New System.Windows.Forms.Label()
        Me.lblPD = New System.Windows.Forms.Label()
        Me.lblNT = New System.Windows.Forms.Label()
        Me.lblMM = New System.Windows.Forms.Label()
        Me.LblH = New System.Windows.Forms.Label()
        Me.lblV = New System.Windows.Forms.Label()
        Me.lblE = New System.Windows.Forms.Label()
        Me.lblSD = New System.Windows.Forms.Label()
        Me.lblWs = New System.Windows.Forms.Label()
        Me.lblWp = New System.Windows.Forms.Label()
        Me.lblFp = New System.Windows.Forms.Label()
        Me.lblTp = New System.Windows.Forms.Label()
        Me.lblFp1 = New System.Windows.Forms.Label()
        Me.lblDp1 = New System.Windows.Forms.Label()
        Me.lblPD1 = New System.Windows.Forms.Label()
        Me.lblPNT1 = New System.Windows.Forms.Label()
        Me.lblP1 = New System.Windows.Forms.Label()
        Me.LblT1 = New System.Windows.Forms.Label()
        Me.LblH1 = New System.Windows.Forms.Label()
        Me.lblE1 = New System.Windows.Forms.Label()
        Me.lblSD1 = New System.Windows.Forms.Label()
        Me.lblWs1 = New System.Windows.Forms.Label()
        Me.lblWp1 = New System.Windows.Forms.Label()
        Me.lbl_resV = New System.Windows.Forms.Label()
        Me.lbl_resE = New System.Windows.Forms.Label()
        Me.lbl_resSD = New System.Windows.Forms.Label()
        Me.lbl_resWs = New System.Windows.Forms.Label()
        Me.lbl_resWp = New System.Windows.Forms.Label()
        Me.lbl_resWt = New System.Windows.Forms.Label()
        Me.lbl_resWft = New System.Windows.Forms.Label()
        Me.lbl_resW = New System.Windows.Forms.Label()
        Me.lbl_resFp = New System.Windows.Forms.Label()
        Me.lbl_resTp = New System.Windows.Forms.Label()
        Me.lbl_resPD = New System.Windows.Forms.Label()
        Me.lbl_resNt = New System.Windows.Forms.Label()
        Me.lbl_resMM = New System.Windows.Forms.Label()
        Me.lbl_resP = New System.Windows.Forms.Label()
        Me.lbl_resT = New System.Windows.Forms.Label()
        Me.lbl_resH = New System.Windows.Forms.Label()
        Me.lblWt2 = New System.Windows.Forms.Label()
        Me.lblWft2 = New System.Windows.Forms.Label()
        Me.lblW2 = New System.Windows.Forms.Label()
        Me.lblPD2 = New System.Windows.Forms.Label()
        Me.lblWs2 = New System.Windows.Forms.Label()
        Me.LblH2 = New System.Windows.Forms.Label()
        Me.lblV2 = New System.Windows.Forms.Label()
        Me.lblE2 = New System.Windows.Forms.Label()
        Me.lblFp2 = New System.Windows.Forms.Label()
        Me.lblDp2 = New System.Windows.Forms.Label()
        Me.lblWp2 = New System.Windows.Forms.Label()
        Me.lblPNT2 = New System.Windows.Forms.Label()
        Me.lblMM2 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MetricToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemperatureCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemperatureFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.PressureHPaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressureInHgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PressurePSIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EnthalpyKJkgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnthalpyBTUlbToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.DensityPerVolumeGm3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DensityPerVolumeGrft3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.DensityPerWeightGkgToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DensityPerWeightGrlbToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.LengthMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LengthFtToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtInput = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.ControllerBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblWt1
        '
        Me.lblWt1.AutoSize = True
        Me.lblWt1.BackColor = System.Drawing.Color.Transparent
        Me.lblWt1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWt1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWt1.Location = New System.Drawing.Point(278, 209)
        Me.lblWt1.Name = "lblWt1"
        Me.lblWt1.Size = New System.Drawing.Size(17, 16)
        Me.lblWt1.TabIndex = 37
        Me.lblWt1.Text = "R"
        '
        'lblWft1
        '
        Me.lblWft1.AutoSize = True
        Me.lblWft1.BackColor = System.Drawing.Color.Transparent
        Me.lblWft1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWft1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWft1.Location = New System.Drawing.Point(278, 191)
        Me.lblWft1.Name = "lblWft1"
        Me.lblWft1.Size = New System.Drawing.Size(18, 16)
        Me.lblWft1.TabIndex = 33
        Me.lblWft1.Text = "Q"
        '
        'lblW1
        '
        Me.lblW1.AutoSize = True
        Me.lblW1.BackColor = System.Drawing.Color.Transparent
        Me.lblW1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblW1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblW1.Location = New System.Drawing.Point(278, 173)
        Me.lblW1.Name = "lblW1"
        Me.lblW1.Size = New System.Drawing.Size(22, 16)
        Me.lblW1.TabIndex = 29
        Me.lblW1.Text = "Dv"
        '
        'lblSD2
        '
        Me.lblSD2.AutoSize = True
        Me.lblSD2.BackColor = System.Drawing.Color.Transparent
        Me.lblSD2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "ConcByVolumeUnit", True))
        Me.lblSD2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSD2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSD2.Location = New System.Drawing.Point(402, 274)
        Me.lblSD2.Name = "lblSD2"
        Me.lblSD2.Size = New System.Drawing.Size(38, 16)
        Me.lblSD2.TabIndex = 51
        Me.lblSD2.Text = "x%rh"
        '
        'ControllerBindingSource
        '
        Me.ControllerBindingSource.DataSource = GetType(CalcTool.Controller)
        '
        'lblP2
        '
        Me.lblP2.AutoSize = True
        Me.lblP2.BackColor = System.Drawing.Color.Transparent
        Me.lblP2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "PressureUnit", True))
        Me.lblP2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblP2.Location = New System.Drawing.Point(402, 46)
        Me.lblP2.Name = "lblP2"
        Me.lblP2.Size = New System.Drawing.Size(38, 16)
        Me.lblP2.TabIndex = 11
        Me.lblP2.Text = "x%rh"
        '
        'LblT2
        '
        Me.LblT2.AutoSize = True
        Me.LblT2.BackColor = System.Drawing.Color.Transparent
        Me.LblT2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "TemperatureUnit", True))
        Me.LblT2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblT2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblT2.Location = New System.Drawing.Point(402, 27)
        Me.LblT2.Name = "LblT2"
        Me.LblT2.Size = New System.Drawing.Size(38, 16)
        Me.LblT2.TabIndex = 7
        Me.LblT2.Text = "x%rh"
        '
        'lblWt
        '
        Me.lblWt.AutoSize = True
        Me.lblWt.BackColor = System.Drawing.Color.Transparent
        Me.lblWt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWt.Location = New System.Drawing.Point(14, 209)
        Me.lblWt.Name = "lblWt"
        Me.lblWt.Size = New System.Drawing.Size(148, 16)
        Me.lblWt.TabIndex = 36
        Me.lblWt.Text = "Mixing ratio by Wt. (dry)"
        '
        'lblWft
        '
        Me.lblWft.AutoSize = True
        Me.lblWft.BackColor = System.Drawing.Color.Transparent
        Me.lblWft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWft.Location = New System.Drawing.Point(14, 191)
        Me.lblWft.Name = "lblWft"
        Me.lblWft.Size = New System.Drawing.Size(151, 16)
        Me.lblWft.TabIndex = 32
        Me.lblWft.Text = "Specific humidity (moist)"
        '
        'lblP
        '
        Me.lblP.AutoSize = True
        Me.lblP.BackColor = System.Drawing.Color.Transparent
        Me.lblP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblP.Location = New System.Drawing.Point(14, 47)
        Me.lblP.Name = "lblP"
        Me.lblP.Size = New System.Drawing.Size(60, 16)
        Me.lblP.TabIndex = 8
        Me.lblP.Text = "Pressure"
        '
        'lblW
        '
        Me.lblW.AutoSize = True
        Me.lblW.BackColor = System.Drawing.Color.Transparent
        Me.lblW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblW.Location = New System.Drawing.Point(14, 173)
        Me.lblW.Name = "lblW"
        Me.lblW.Size = New System.Drawing.Size(168, 16)
        Me.lblW.TabIndex = 28
        Me.lblW.Text = "Vapor concentration (moist)"
        '
        'LblT
        '
        Me.LblT.AutoSize = True
        Me.LblT.BackColor = System.Drawing.Color.Transparent
        Me.LblT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblT.Location = New System.Drawing.Point(14, 28)
        Me.LblT.Name = "LblT"
        Me.LblT.Size = New System.Drawing.Size(80, 16)
        Me.LblT.TabIndex = 4
        Me.LblT.Text = "Temperature"
        '
        'lblPD
        '
        Me.lblPD.AutoSize = True
        Me.lblPD.BackColor = System.Drawing.Color.Transparent
        Me.lblPD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPD.Location = New System.Drawing.Point(14, 95)
        Me.lblPD.Name = "lblPD"
        Me.lblPD.Size = New System.Drawing.Size(112, 16)
        Me.lblPD.TabIndex = 16
        Me.lblPD.Text = "Psychr. difference"
        '
        'lblNT
        '
        Me.lblNT.AutoSize = True
        Me.lblNT.BackColor = System.Drawing.Color.Transparent
        Me.lblNT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNT.Location = New System.Drawing.Point(14, 77)
        Me.lblNT.Name = "lblNT"
        Me.lblNT.Size = New System.Drawing.Size(133, 16)
        Me.lblNT.TabIndex = 12
        Me.lblNT.Text = "Wet-bulb temperature"
        '
        'lblMM
        '
        Me.lblMM.AutoSize = True
        Me.lblMM.BackColor = System.Drawing.Color.Transparent
        Me.lblMM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMM.Location = New System.Drawing.Point(14, 341)
        Me.lblMM.Name = "lblMM"
        Me.lblMM.Size = New System.Drawing.Size(144, 16)
        Me.lblMM.TabIndex = 60
        Me.lblMM.Text = "Elevation (ref. sea level)"
        '
        'LblH
        '
        Me.LblH.AutoSize = True
        Me.LblH.BackColor = System.Drawing.Color.Transparent
        Me.LblH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblH.Location = New System.Drawing.Point(14, 9)
        Me.LblH.Name = "LblH"
        Me.LblH.Size = New System.Drawing.Size(59, 16)
        Me.LblH.TabIndex = 0
        Me.LblH.Text = "Humidity"
        '
        'lblV
        '
        Me.lblV.AutoSize = True
        Me.lblV.BackColor = System.Drawing.Color.Transparent
        Me.lblV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblV.Location = New System.Drawing.Point(14, 323)
        Me.lblV.Name = "lblV"
        Me.lblV.Size = New System.Drawing.Size(158, 16)
        Me.lblV.TabIndex = 56
        Me.lblV.Text = "Volume Mixing Ratio (dry)"
        '
        'lblE
        '
        Me.lblE.AutoSize = True
        Me.lblE.BackColor = System.Drawing.Color.Transparent
        Me.lblE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblE.Location = New System.Drawing.Point(14, 305)
        Me.lblE.Name = "lblE"
        Me.lblE.Size = New System.Drawing.Size(59, 16)
        Me.lblE.TabIndex = 52
        Me.lblE.Text = "Enthalpy"
        '
        'lblSD
        '
        Me.lblSD.AutoSize = True
        Me.lblSD.BackColor = System.Drawing.Color.Transparent
        Me.lblSD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSD.Location = New System.Drawing.Point(14, 275)
        Me.lblSD.Name = "lblSD"
        Me.lblSD.Size = New System.Drawing.Size(183, 16)
        Me.lblSD.TabIndex = 48
        Me.lblSD.Text = "Saturation vapor concentration"
        '
        'lblWs
        '
        Me.lblWs.AutoSize = True
        Me.lblWs.BackColor = System.Drawing.Color.Transparent
        Me.lblWs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWs.Location = New System.Drawing.Point(14, 257)
        Me.lblWs.Name = "lblWs"
        Me.lblWs.Size = New System.Drawing.Size(157, 16)
        Me.lblWs.TabIndex = 44
        Me.lblWs.Text = "Vapor saturation pressure"
        '
        'lblWp
        '
        Me.lblWp.AutoSize = True
        Me.lblWp.BackColor = System.Drawing.Color.Transparent
        Me.lblWp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWp.Location = New System.Drawing.Point(14, 239)
        Me.lblWp.Name = "lblWp"
        Me.lblWp.Size = New System.Drawing.Size(135, 16)
        Me.lblWp.TabIndex = 40
        Me.lblWp.Text = "Vapor partial pressure"
        '
        'lblFp
        '
        Me.lblFp.AutoSize = True
        Me.lblFp.BackColor = System.Drawing.Color.Transparent
        Me.lblFp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFp.Location = New System.Drawing.Point(14, 143)
        Me.lblFp.Name = "lblFp"
        Me.lblFp.Size = New System.Drawing.Size(70, 16)
        Me.lblFp.TabIndex = 24
        Me.lblFp.Text = "Frost point"
        '
        'lblTp
        '
        Me.lblTp.AutoSize = True
        Me.lblTp.BackColor = System.Drawing.Color.Transparent
        Me.lblTp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblTp.Location = New System.Drawing.Point(14, 125)
        Me.lblTp.Name = "lblTp"
        Me.lblTp.Size = New System.Drawing.Size(65, 16)
        Me.lblTp.TabIndex = 20
        Me.lblTp.Text = "Dew point"
        '
        'lblFp1
        '
        Me.lblFp1.AutoSize = True
        Me.lblFp1.BackColor = System.Drawing.Color.Transparent
        Me.lblFp1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFp1.Location = New System.Drawing.Point(278, 143)
        Me.lblFp1.Name = "lblFp1"
        Me.lblFp1.Size = New System.Drawing.Size(23, 16)
        Me.lblFp1.TabIndex = 25
        Me.lblFp1.Text = "Fp"
        '
        'lblDp1
        '
        Me.lblDp1.AutoSize = True
        Me.lblDp1.BackColor = System.Drawing.Color.Transparent
        Me.lblDp1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDp1.Location = New System.Drawing.Point(278, 125)
        Me.lblDp1.Name = "lblDp1"
        Me.lblDp1.Size = New System.Drawing.Size(24, 16)
        Me.lblDp1.TabIndex = 21
        Me.lblDp1.Text = "Dp"
        '
        'lblPD1
        '
        Me.lblPD1.AutoSize = True
        Me.lblPD1.BackColor = System.Drawing.Color.Transparent
        Me.lblPD1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPD1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPD1.Location = New System.Drawing.Point(278, 95)
        Me.lblPD1.Name = "lblPD1"
        Me.lblPD1.Size = New System.Drawing.Size(35, 16)
        Me.lblPD1.TabIndex = 17
        Me.lblPD1.Text = "T-Tw"
        '
        'lblPNT1
        '
        Me.lblPNT1.AutoSize = True
        Me.lblPNT1.BackColor = System.Drawing.Color.Transparent
        Me.lblPNT1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPNT1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPNT1.Location = New System.Drawing.Point(278, 77)
        Me.lblPNT1.Name = "lblPNT1"
        Me.lblPNT1.Size = New System.Drawing.Size(24, 16)
        Me.lblPNT1.TabIndex = 13
        Me.lblPNT1.Text = "Tw"
        '
        'lblP1
        '
        Me.lblP1.AutoSize = True
        Me.lblP1.BackColor = System.Drawing.Color.Transparent
        Me.lblP1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblP1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblP1.Location = New System.Drawing.Point(278, 47)
        Me.lblP1.Name = "lblP1"
        Me.lblP1.Size = New System.Drawing.Size(17, 16)
        Me.lblP1.TabIndex = 9
        Me.lblP1.Text = "P"
        '
        'LblT1
        '
        Me.LblT1.AutoSize = True
        Me.LblT1.BackColor = System.Drawing.Color.Transparent
        Me.LblT1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblT1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblT1.Location = New System.Drawing.Point(278, 28)
        Me.LblT1.Name = "LblT1"
        Me.LblT1.Size = New System.Drawing.Size(15, 16)
        Me.LblT1.TabIndex = 5
        Me.LblT1.Text = "T"
        '
        'LblH1
        '
        Me.LblH1.AutoSize = True
        Me.LblH1.BackColor = System.Drawing.Color.Transparent
        Me.LblH1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblH1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblH1.Location = New System.Drawing.Point(278, 9)
        Me.LblH1.Name = "LblH1"
        Me.LblH1.Size = New System.Drawing.Size(17, 16)
        Me.LblH1.TabIndex = 1
        Me.LblH1.Text = "H"
        '
        'lblE1
        '
        Me.lblE1.AutoSize = True
        Me.lblE1.BackColor = System.Drawing.Color.Transparent
        Me.lblE1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblE1.Location = New System.Drawing.Point(278, 305)
        Me.lblE1.Name = "lblE1"
        Me.lblE1.Size = New System.Drawing.Size(17, 16)
        Me.lblE1.TabIndex = 53
        Me.lblE1.Text = "H"
        '
        'lblSD1
        '
        Me.lblSD1.AutoSize = True
        Me.lblSD1.BackColor = System.Drawing.Color.Transparent
        Me.lblSD1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSD1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSD1.Location = New System.Drawing.Point(278, 275)
        Me.lblSD1.Name = "lblSD1"
        Me.lblSD1.Size = New System.Drawing.Size(29, 16)
        Me.lblSD1.TabIndex = 49
        Me.lblSD1.Text = "Dvs"
        '
        'lblWs1
        '
        Me.lblWs1.AutoSize = True
        Me.lblWs1.BackColor = System.Drawing.Color.Transparent
        Me.lblWs1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWs1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWs1.Location = New System.Drawing.Point(278, 257)
        Me.lblWs1.Name = "lblWs1"
        Me.lblWs1.Size = New System.Drawing.Size(26, 16)
        Me.lblWs1.TabIndex = 45
        Me.lblWs1.Text = "Ew"
        '
        'lblWp1
        '
        Me.lblWp1.AutoSize = True
        Me.lblWp1.BackColor = System.Drawing.Color.Transparent
        Me.lblWp1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWp1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWp1.Location = New System.Drawing.Point(278, 239)
        Me.lblWp1.Name = "lblWp1"
        Me.lblWp1.Size = New System.Drawing.Size(17, 16)
        Me.lblWp1.TabIndex = 41
        Me.lblWp1.Text = "E"
        '
        'lbl_resV
        '
        Me.lbl_resV.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resV.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "VolumeMixingRatio", True))
        Me.lbl_resV.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resV.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resV.Location = New System.Drawing.Point(311, 322)
        Me.lbl_resV.Name = "lbl_resV"
        Me.lbl_resV.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resV.TabIndex = 58
        Me.lbl_resV.Tag = "VolumeMixingRatio"
        Me.lbl_resV.Text = "x100.00"
        Me.lbl_resV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resE
        '
        Me.lbl_resE.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resE.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "Enthalpy", True))
        Me.lbl_resE.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resE.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resE.Location = New System.Drawing.Point(311, 304)
        Me.lbl_resE.Name = "lbl_resE"
        Me.lbl_resE.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resE.TabIndex = 54
        Me.lbl_resE.Tag = "Enthalpy"
        Me.lbl_resE.Text = "x100.00"
        Me.lbl_resE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resSD
        '
        Me.lbl_resSD.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resSD.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "SaturationConcentrationDvs", True))
        Me.lbl_resSD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resSD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resSD.Location = New System.Drawing.Point(311, 274)
        Me.lbl_resSD.Name = "lbl_resSD"
        Me.lbl_resSD.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resSD.TabIndex = 50
        Me.lbl_resSD.Tag = "SaturationConcentrationDvs"
        Me.lbl_resSD.Text = "x100.00"
        Me.lbl_resSD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resWs
        '
        Me.lbl_resWs.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resWs.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "SaturationPressureEw", True))
        Me.lbl_resWs.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resWs.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resWs.Location = New System.Drawing.Point(311, 256)
        Me.lbl_resWs.Name = "lbl_resWs"
        Me.lbl_resWs.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resWs.TabIndex = 46
        Me.lbl_resWs.Tag = "SaturationPressureEw"
        Me.lbl_resWs.Text = "x100.00"
        Me.lbl_resWs.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resWp
        '
        Me.lbl_resWp.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resWp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "PartialPressureE", True))
        Me.lbl_resWp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resWp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resWp.Location = New System.Drawing.Point(311, 238)
        Me.lbl_resWp.Name = "lbl_resWp"
        Me.lbl_resWp.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resWp.TabIndex = 42
        Me.lbl_resWp.Tag = "PartialPressureE"
        Me.lbl_resWp.Text = "x100.00"
        Me.lbl_resWp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resWt
        '
        Me.lbl_resWt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resWt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "MixingRatioR", True))
        Me.lbl_resWt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resWt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resWt.Location = New System.Drawing.Point(311, 208)
        Me.lbl_resWt.Name = "lbl_resWt"
        Me.lbl_resWt.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resWt.TabIndex = 38
        Me.lbl_resWt.Tag = "MixingRatioR"
        Me.lbl_resWt.Text = "x100.00"
        Me.lbl_resWt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resWft
        '
        Me.lbl_resWft.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resWft.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "SpecificHumidityQ", True))
        Me.lbl_resWft.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resWft.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resWft.Location = New System.Drawing.Point(311, 190)
        Me.lbl_resWft.Name = "lbl_resWft"
        Me.lbl_resWft.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resWft.TabIndex = 34
        Me.lbl_resWft.Tag = "SpecificHumidityQ"
        Me.lbl_resWft.Text = "x100.00"
        Me.lbl_resWft.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resW
        '
        Me.lbl_resW.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resW.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "VaporConcentrationDv", True))
        Me.lbl_resW.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resW.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resW.Location = New System.Drawing.Point(311, 172)
        Me.lbl_resW.Name = "lbl_resW"
        Me.lbl_resW.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resW.TabIndex = 30
        Me.lbl_resW.Tag = "VaporConcentrationDv"
        Me.lbl_resW.Text = "x100.00"
        Me.lbl_resW.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resFp
        '
        Me.lbl_resFp.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resFp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "Frostpoint", True))
        Me.lbl_resFp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resFp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resFp.Location = New System.Drawing.Point(311, 142)
        Me.lbl_resFp.Name = "lbl_resFp"
        Me.lbl_resFp.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resFp.TabIndex = 26
        Me.lbl_resFp.Tag = "Frostpoint"
        Me.lbl_resFp.Text = "x100.00"
        Me.lbl_resFp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resTp
        '
        Me.lbl_resTp.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resTp.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "Dewpoint", True))
        Me.lbl_resTp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resTp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resTp.Location = New System.Drawing.Point(311, 124)
        Me.lbl_resTp.Name = "lbl_resTp"
        Me.lbl_resTp.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resTp.TabIndex = 22
        Me.lbl_resTp.Tag = "Dewpoint"
        Me.lbl_resTp.Text = "x100.00"
        Me.lbl_resTp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resPD
        '
        Me.lbl_resPD.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resPD.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "PsychrDifference", True))
        Me.lbl_resPD.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resPD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resPD.Location = New System.Drawing.Point(311, 94)
        Me.lbl_resPD.Name = "lbl_resPD"
        Me.lbl_resPD.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resPD.TabIndex = 18
        Me.lbl_resPD.Tag = ""
        Me.lbl_resPD.Text = "x100.00"
        Me.lbl_resPD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resNt
        '
        Me.lbl_resNt.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resNt.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "Wetbulb", True))
        Me.lbl_resNt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resNt.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resNt.Location = New System.Drawing.Point(311, 76)
        Me.lbl_resNt.Name = "lbl_resNt"
        Me.lbl_resNt.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resNt.TabIndex = 14
        Me.lbl_resNt.Tag = "Wetbulb"
        Me.lbl_resNt.Text = "x100.00"
        Me.lbl_resNt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resMM
        '
        Me.lbl_resMM.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resMM.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "Elevation", True))
        Me.lbl_resMM.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resMM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resMM.Location = New System.Drawing.Point(311, 340)
        Me.lbl_resMM.Name = "lbl_resMM"
        Me.lbl_resMM.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resMM.TabIndex = 62
        Me.lbl_resMM.Tag = "Elevation"
        Me.lbl_resMM.Text = "x100.00"
        Me.lbl_resMM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resP
        '
        Me.lbl_resP.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resP.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "Pressure", True))
        Me.lbl_resP.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resP.Location = New System.Drawing.Point(311, 46)
        Me.lbl_resP.Name = "lbl_resP"
        Me.lbl_resP.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resP.TabIndex = 10
        Me.lbl_resP.Tag = "Pressure"
        Me.lbl_resP.Text = "x100.00"
        Me.lbl_resP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resT
        '
        Me.lbl_resT.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resT.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "Temperature", True))
        Me.lbl_resT.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resT.Location = New System.Drawing.Point(311, 27)
        Me.lbl_resT.Name = "lbl_resT"
        Me.lbl_resT.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resT.TabIndex = 6
        Me.lbl_resT.Tag = "Temperature"
        Me.lbl_resT.Text = "x100.00"
        Me.lbl_resT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_resH
        '
        Me.lbl_resH.BackColor = System.Drawing.Color.Transparent
        Me.lbl_resH.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "Humidity", True))
        Me.lbl_resH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_resH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl_resH.Location = New System.Drawing.Point(311, 9)
        Me.lbl_resH.Name = "lbl_resH"
        Me.lbl_resH.Size = New System.Drawing.Size(86, 16)
        Me.lbl_resH.TabIndex = 2
        Me.lbl_resH.Tag = "Humidity"
        Me.lbl_resH.Text = "x100.00"
        Me.lbl_resH.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblWt2
        '
        Me.lblWt2.AutoSize = True
        Me.lblWt2.BackColor = System.Drawing.Color.Transparent
        Me.lblWt2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "ConcByWeightUnit", True))
        Me.lblWt2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWt2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWt2.Location = New System.Drawing.Point(402, 208)
        Me.lblWt2.Name = "lblWt2"
        Me.lblWt2.Size = New System.Drawing.Size(38, 16)
        Me.lblWt2.TabIndex = 39
        Me.lblWt2.Text = "x%rh"
        '
        'lblWft2
        '
        Me.lblWft2.AutoSize = True
        Me.lblWft2.BackColor = System.Drawing.Color.Transparent
        Me.lblWft2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "ConcByWeightUnit", True))
        Me.lblWft2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWft2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWft2.Location = New System.Drawing.Point(402, 190)
        Me.lblWft2.Name = "lblWft2"
        Me.lblWft2.Size = New System.Drawing.Size(38, 16)
        Me.lblWft2.TabIndex = 35
        Me.lblWft2.Text = "x%rh"
        '
        'lblW2
        '
        Me.lblW2.AutoSize = True
        Me.lblW2.BackColor = System.Drawing.Color.Transparent
        Me.lblW2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "ConcByVolumeUnit", True))
        Me.lblW2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblW2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblW2.Location = New System.Drawing.Point(402, 172)
        Me.lblW2.Name = "lblW2"
        Me.lblW2.Size = New System.Drawing.Size(38, 16)
        Me.lblW2.TabIndex = 31
        Me.lblW2.Text = "x%rh"
        '
        'lblPD2
        '
        Me.lblPD2.AutoSize = True
        Me.lblPD2.BackColor = System.Drawing.Color.Transparent
        Me.lblPD2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "TemperatureUnit", True))
        Me.lblPD2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPD2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPD2.Location = New System.Drawing.Point(402, 94)
        Me.lblPD2.Name = "lblPD2"
        Me.lblPD2.Size = New System.Drawing.Size(38, 16)
        Me.lblPD2.TabIndex = 19
        Me.lblPD2.Text = "x%rh"
        '
        'lblWs2
        '
        Me.lblWs2.AutoSize = True
        Me.lblWs2.BackColor = System.Drawing.Color.Transparent
        Me.lblWs2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "PressureUnit", True))
        Me.lblWs2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWs2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWs2.Location = New System.Drawing.Point(402, 256)
        Me.lblWs2.Name = "lblWs2"
        Me.lblWs2.Size = New System.Drawing.Size(38, 16)
        Me.lblWs2.TabIndex = 47
        Me.lblWs2.Text = "x%rh"
        '
        'LblH2
        '
        Me.LblH2.AutoSize = True
        Me.LblH2.BackColor = System.Drawing.Color.Transparent
        Me.LblH2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "HumidityUnit", True))
        Me.LblH2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblH2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LblH2.Location = New System.Drawing.Point(402, 8)
        Me.LblH2.Name = "LblH2"
        Me.LblH2.Size = New System.Drawing.Size(38, 16)
        Me.LblH2.TabIndex = 3
        Me.LblH2.Text = "x%rh"
        '
        'lblV2
        '
        Me.lblV2.AutoSize = True
        Me.lblV2.BackColor = System.Drawing.Color.Transparent
        Me.lblV2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblV2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblV2.Location = New System.Drawing.Point(402, 322)
        Me.lblV2.Name = "lblV2"
        Me.lblV2.Size = New System.Drawing.Size(33, 16)
        Me.lblV2.TabIndex = 59
        Me.lblV2.Text = "ppm"
        '
        'lblE2
        '
        Me.lblE2.AutoSize = True
        Me.lblE2.BackColor = System.Drawing.Color.Transparent
        Me.lblE2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "EnthalpyUnit", True))
        Me.lblE2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblE2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblE2.Location = New System.Drawing.Point(402, 304)
        Me.lblE2.Name = "lblE2"
        Me.lblE2.Size = New System.Drawing.Size(38, 16)
        Me.lblE2.TabIndex = 55
        Me.lblE2.Text = "x%rh"
        '
        'lblFp2
        '
        Me.lblFp2.AutoSize = True
        Me.lblFp2.BackColor = System.Drawing.Color.Transparent
        Me.lblFp2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "TemperatureUnit", True))
        Me.lblFp2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblFp2.Location = New System.Drawing.Point(402, 142)
        Me.lblFp2.Name = "lblFp2"
        Me.lblFp2.Size = New System.Drawing.Size(38, 16)
        Me.lblFp2.TabIndex = 27
        Me.lblFp2.Text = "x%rh"
        '
        'lblDp2
        '
        Me.lblDp2.AutoSize = True
        Me.lblDp2.BackColor = System.Drawing.Color.Transparent
        Me.lblDp2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "TemperatureUnit", True))
        Me.lblDp2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDp2.Location = New System.Drawing.Point(402, 124)
        Me.lblDp2.Name = "lblDp2"
        Me.lblDp2.Size = New System.Drawing.Size(38, 16)
        Me.lblDp2.TabIndex = 23
        Me.lblDp2.Text = "x%rh"
        '
        'lblWp2
        '
        Me.lblWp2.AutoSize = True
        Me.lblWp2.BackColor = System.Drawing.Color.Transparent
        Me.lblWp2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "PressureUnit", True))
        Me.lblWp2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWp2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblWp2.Location = New System.Drawing.Point(402, 238)
        Me.lblWp2.Name = "lblWp2"
        Me.lblWp2.Size = New System.Drawing.Size(38, 16)
        Me.lblWp2.TabIndex = 43
        Me.lblWp2.Text = "x%rh"
        '
        'lblPNT2
        '
        Me.lblPNT2.AutoSize = True
        Me.lblPNT2.BackColor = System.Drawing.Color.Transparent
        Me.lblPNT2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "TemperatureUnit", True))
        Me.lblPNT2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPNT2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPNT2.Location = New System.Drawing.Point(402, 76)
        Me.lblPNT2.Name = "lblPNT2"
        Me.lblPNT2.Size = New System.Drawing.Size(38, 16)
        Me.lblPNT2.TabIndex = 15
        Me.lblPNT2.Text = "x%rh"
        '
        'lblMM2
        '
        Me.lblMM2.AutoSize = True
        Me.lblMM2.BackColor = System.Drawing.Color.Transparent
        Me.lblMM2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ControllerBindingSource, "LengthUnit", True))
        Me.lblMM2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMM2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblMM2.Location = New System.Drawing.Point(402, 340)
        Me.lblMM2.Name = "lblMM2"
        Me.lblMM2.Size = New System.Drawing.Size(38, 16)
        Me.lblMM2.TabIndex = 63
        Me.lblMM2.Text = "x%rh"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(458, 24)
        Me.MenuStrip1.TabIndex = 99
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.PrintToolStripMenuItem.Text = "Print"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(104, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MetricToolStripMenuItem, Me.EnglishToolStripMenuItem, Me.AdvancedToolStripMenuItem, Me.ToolStripMenuItem2, Me.ResetToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.OptionsToolStripMenuItem.Text = "Settings"
        '
        'MetricToolStripMenuItem
        '
        Me.MetricToolStripMenuItem.Checked = True
        Me.MetricToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MetricToolStripMenuItem.Name = "MetricToolStripMenuItem"
        Me.MetricToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.MetricToolStripMenuItem.Text = "Metric"
        '
        'EnglishToolStripMenuItem
        '
        Me.EnglishToolStripMenuItem.Name = "EnglishToolStripMenuItem"
        Me.EnglishToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.EnglishToolStripMenuItem.Text = "English"
        '
        'AdvancedToolStripMenuItem
        '
        Me.AdvancedToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TemperatureCToolStripMenuItem, Me.TemperatureFToolStripMenuItem, Me.ToolStripMenuItem3, Me.PressureHPaToolStripMenuItem, Me.PressureInHgToolStripMenuItem, Me.PressurePSIToolStripMenuItem, Me.ToolStripMenuItem4, Me.EnthalpyKJkgToolStripMenuItem, Me.EnthalpyBTUlbToolStripMenuItem, Me.ToolStripMenuItem5, Me.DensityPerVolumeGm3ToolStripMenuItem, Me.DensityPerVolumeGrft3ToolStripMenuItem, Me.ToolStripMenuItem6, Me.DensityPerWeightGkgToolStripMenuItem, Me.DensityPerWeightGrlbToolStripMenuItem, Me.ToolStripMenuItem7, Me.LengthMToolStripMenuItem, Me.LengthFtToolStripMenuItem})
        Me.AdvancedToolStripMenuItem.Name = "AdvancedToolStripMenuItem"
        Me.AdvancedToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AdvancedToolStripMenuItem.Text = "Advanced"
        '
        'TemperatureCToolStripMenuItem
        '
        Me.TemperatureCToolStripMenuItem.Checked = True
        Me.TemperatureCToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TemperatureCToolStripMenuItem.Name = "TemperatureCToolStripMenuItem"
        Me.TemperatureCToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.TemperatureCToolStripMenuItem.Text = "Temperature °C"
        '
        'TemperatureFToolStripMenuItem
        '
        Me.TemperatureFToolStripMenuItem.Name = "TemperatureFToolStripMenuItem"
        Me.TemperatureFToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.TemperatureFToolStripMenuItem.Text = "Temperature °F"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(208, 6)
        '
        'PressureHPaToolStripMenuItem
        '
        Me.PressureHPaToolStripMenuItem.Checked = True
        Me.PressureHPaToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.PressureHPaToolStripMenuItem.Name = "PressureHPaToolStripMenuItem"
        Me.PressureHPaToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.PressureHPaToolStripMenuItem.Text = "Pressure hPa"
        '
        'PressureInHgToolStripMenuItem
        '
        Me.PressureInHgToolStripMenuItem.Name = "PressureInHgToolStripMenuItem"
        Me.PressureInHgToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.PressureInHgToolStripMenuItem.Text = "Pressure In Hg"
        '
        'PressurePSIToolStripMenuItem
        '
        Me.PressurePSIToolStripMenuItem.Name = "PressurePSIToolStripMenuItem"
        Me.PressurePSIToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.PressurePSIToolStripMenuItem.Text = "Pressure PSI"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(208, 6)
        '
        'EnthalpyKJkgToolStripMenuItem
        '
        Me.EnthalpyKJkgToolStripMenuItem.Checked = True
        Me.EnthalpyKJkgToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EnthalpyKJkgToolStripMenuItem.Name = "EnthalpyKJkgToolStripMenuItem"
        Me.EnthalpyKJkgToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.EnthalpyKJkgToolStripMenuItem.Text = "Enthalpy kJ/kg"
        '
        'EnthalpyBTUlbToolStripMenuItem
        '
        Me.EnthalpyBTUlbToolStripMenuItem.Name = "EnthalpyBTUlbToolStripMenuItem"
        Me.EnthalpyBTUlbToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.EnthalpyBTUlbToolStripMenuItem.Text = "Enthalpy BTU/lb"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(208, 6)
        '
        'DensityPerVolumeGm3ToolStripMenuItem
        '
        Me.DensityPerVolumeGm3ToolStripMenuItem.Checked = True
        Me.DensityPerVolumeGm3ToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DensityPerVolumeGm3ToolStripMenuItem.Name = "DensityPerVolumeGm3ToolStripMenuItem"
        Me.DensityPerVolumeGm3ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DensityPerVolumeGm3ToolStripMenuItem.Text = "Density per volume g/m3"
        '
        'DensityPerVolumeGrft3ToolStripMenuItem
        '
        Me.DensityPerVolumeGrft3ToolStripMenuItem.Name = "DensityPerVolumeGrft3ToolStripMenuItem"
        Me.DensityPerVolumeGrft3ToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DensityPerVolumeGrft3ToolStripMenuItem.Text = "Density per volume  gr/ft3"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(208, 6)
        '
        'DensityPerWeightGkgToolStripMenuItem
        '
        Me.DensityPerWeightGkgToolStripMenuItem.Checked = True
        Me.DensityPerWeightGkgToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.DensityPerWeightGkgToolStripMenuItem.Name = "DensityPerWeightGkgToolStripMenuItem"
        Me.DensityPerWeightGkgToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DensityPerWeightGkgToolStripMenuItem.Text = "Density per weight g/kg"
        '
        'DensityPerWeightGrlbToolStripMenuItem
        '
        Me.DensityPerWeightGrlbToolStripMenuItem.Name = "DensityPerWeightGrlbToolStripMenuItem"
        Me.DensityPerWeightGrlbToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.DensityPerWeightGrlbToolStripMenuItem.Text = "Density per weight gr/lb"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(208, 6)
        '
        'LengthMToolStripMenuItem
        '
        Me.LengthMToolStripMenuItem.Checked = True
        Me.LengthMToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LengthMToolStripMenuItem.Name = "LengthMToolStripMenuItem"
        Me.LengthMToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.LengthMToolStripMenuItem.Text = "Elevation m"
        '
        'LengthFtToolStripMenuItem
        '
        Me.LengthFtToolStripMenuItem.Name = "LengthFtToolStripMenuItem"
        Me.LengthFtToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.LengthFtToolStripMenuItem.Text = "Elevation ft"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ResetToolStripMenuItem.Text = "Reset"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(114, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'txtInput
        '
        Me.txtInput.AcceptsReturn = True
        Me.txtInput.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInput.Location = New System.Drawing.Point(85, 23)
        Me.txtInput.Multiline = True
        Me.txtInput.Name = "txtInput"
        Me.txtInput.Size = New System.Drawing.Size(86, 20)
        Me.txtInput.TabIndex = 101
        Me.txtInput.Text = "23.23"
        Me.txtInput.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtInput.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.LblH)
        Me.Panel1.Controls.Add(Me.txtInput)
        Me.Panel1.Controls.Add(Me.lblMM2)
        Me.Panel1.Controls.Add(Me.lblWt1)
        Me.Panel1.Controls.Add(Me.lblPNT2)
        Me.Panel1.Controls.Add(Me.lblWft1)
        Me.Panel1.Controls.Add(Me.lblWp2)
        Me.Panel1.Controls.Add(Me.lblW1)
        Me.Panel1.Controls.Add(Me.lblDp2)
        Me.Panel1.Controls.Add(Me.lblSD2)
        Me.Panel1.Controls.Add(Me.lblFp2)
        Me.Panel1.Controls.Add(Me.lblP2)
        Me.Panel1.Controls.Add(Me.lblE2)
        Me.Panel1.Controls.Add(Me.LblT2)
        Me.Panel1.Controls.Add(Me.lblV2)
        Me.Panel1.Controls.Add(Me.lblWt)
        Me.Panel1.Controls.Add(Me.LblH2)
        Me.Panel1.Controls.Add(Me.lblWft)
        Me.Panel1.Controls.Add(Me.lblWs2)
        Me.Panel1.Controls.Add(Me.lblP)
        Me.Panel1.Controls.Add(Me.lblPD2)
        Me.Panel1.Controls.Add(Me.lblW)
        Me.Panel1.Controls.Add(Me.lblW2)
        Me.Panel1.Controls.Add(Me.LblT)
        Me.Panel1.Controls.Add(Me.lblWft2)
        Me.Panel1.Controls.Add(Me.lblPD)
        Me.Panel1.Controls.Add(Me.lblWt2)
        Me.Panel1.Controls.Add(Me.lblNT)
        Me.Panel1.Controls.Add(Me.lbl_resH)
        Me.Panel1.Controls.Add(Me.lblMM)
        Me.Panel1.Controls.Add(Me.lbl_resT)
        Me.Panel1.Controls.Add(Me.lbl_resP)
        Me.Panel1.Controls.Add(Me.lblV)
        Me.Panel1.Controls.Add(Me.lbl_resMM)
        Me.Panel1.Controls.Add(Me.lblE)
        Me.Panel1.Controls.Add(Me.lbl_resNt)
        Me.Panel1.Controls.Add(Me.lblSD)
        Me.Panel1.Controls.Add(Me.lbl_resPD)
        Me.Panel1.Controls.Add(Me.lblWs)
        Me.Panel1.Controls.Add(Me.lbl_resTp)
        Me.Panel1.Controls.Add(Me.lblWp)
        Me.Panel1.Controls.Add(Me.lbl_resFp)
        Me.Panel1.Controls.Add(Me.lblFp)
        Me.Panel1.Controls.Add(Me.lbl_resW)
        Me.Panel1.Controls.Add(Me.lblTp)
        Me.Panel1.Controls.Add(Me.lbl_resWft)
        Me.Panel1.Controls.Add(Me.lblFp1)
        Me.Panel1.Controls.Add(Me.lbl_resWt)
        Me.Panel1.Controls.Add(Me.lblDp1)
        Me.Panel1.Controls.Add(Me.lbl_resWp)
        Me.Panel1.Controls.Add(Me.lblPD1)
        Me.Panel1.Controls.Add(Me.lbl_resWs)
        Me.Panel1.Controls.Add(Me.lblPNT1)
        Me.Panel1.Controls.Add(Me.lbl_resSD)
        Me.Panel1.Controls.Add(Me.lblP1)
        Me.Panel1.Controls.Add(Me.lbl_resE)
        Me.Panel1.Controls.Add(Me.LblT1)
        Me.Panel1.Controls.Add(Me.lbl_resV)
        Me.Panel1.Controls.Add(Me.LblH1)
        Me.Panel1.Controls.Add(Me.lblWp1)
        Me.Panel1.Controls.Add(Me.lblE1)
        Me.Panel1.Controls.Add(Me.lblWs1)
        Me.Panel1.Controls.Add(Me.lblSD1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(458, 371)
        Me.Panel1.TabIndex = 102
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(278, 341)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 16)
        Me.Label2.TabIndex = 61
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(278, 323)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 16)
        Me.Label1.TabIndex = 57
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 395)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "Psychrometric Conversions"
        CType(Me.ControllerBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblWt1 As System.Windows.Forms.Label
    Friend WithEvents lblWft1 As System.Windows.Forms.Label
    Friend WithEvents lblW1 As System.Windows.Forms.Label
    Friend WithEvents lblSD2 As System.Windows.Forms.Label
    Friend WithEvents lblP2 As System.Windows.Forms.Label
    Friend WithEvents LblT2 As System.Windows.Forms.Label
    Friend WithEvents lblWt As System.Windows.Forms.Label
    Friend WithEvents lblWft As System.Windows.Forms.Label
    Friend WithEvents lblP As System.Windows.Forms.Label
    Friend WithEvents lblW As System.Windows.Forms.Label
    Friend WithEvents LblT As System.Windows.Forms.Label
    Friend WithEvents lblPD As System.Windows.Forms.Label
    Friend WithEvents lblNT As System.Windows.Forms.Label
    Friend WithEvents lblMM As System.Windows.Forms.Label
    Friend WithEvents LblH As System.Windows.Forms.Label
    Friend WithEvents lblV As System.Windows.Forms.Label
    Friend WithEvents lblE As System.Windows.Forms.Label
    Friend WithEvents lblSD As System.Windows.Forms.Label
    Friend WithEvents lblWs As System.Windows.Forms.Label
    Friend WithEvents lblWp As System.Windows.Forms.Label
    Friend WithEvents lblFp As System.Windows.Forms.Label
    Friend WithEvents lblTp As System.Windows.Forms.Label
    Friend WithEvents lblFp1 As System.Windows.Forms.Label
    Friend WithEvents lblDp1 As System.Windows.Forms.Label
    Friend WithEvents lblPD1 As System.Windows.Forms.Label
    Friend WithEvents lblPNT1 As System.Windows.Forms.Label
    Friend WithEvents lblP1 As System.Windows.Forms.Label
    Friend WithEvents LblT1 As System.Windows.Forms.Label
    Friend WithEvents LblH1 As System.Windows.Forms.Label
    Friend WithEvents lblE1 As System.Windows.Forms.Label
    Friend WithEvents lblSD1 As System.Windows.Forms.Label
    Friend WithEvents lblWs1 As System.Windows.Forms.Label
    Friend WithEvents lblWp1 As System.Windows.Forms.Label
    Friend WithEvents lbl_resV As System.Windows.Forms.Label
    Friend WithEvents lbl_resE As System.Windows.Forms.Label
    Friend WithEvents lbl_resSD As System.Windows.Forms.Label
    Friend WithEvents lbl_resWs As System.Windows.Forms.Label
    Friend WithEvents lbl_resWp As System.Windows.Forms.Label
    Friend WithEvents lbl_resWt As System.Windows.Forms.Label
    Friend WithEvents lbl_resWft As System.Windows.Forms.Label
    Friend WithEvents lbl_resW As System.Windows.Forms.Label
    Friend WithEvents lbl_resFp As System.Windows.Forms.Label
    Friend WithEvents lbl_resTp As System.Windows.Forms.Label
    Friend WithEvents lbl_resPD As System.Windows.Forms.Label
    Friend WithEvents lbl_resNt As System.Windows.Forms.Label
    Friend WithEvents lbl_resMM As System.Windows.Forms.Label
    Friend WithEvents lbl_resP As System.Windows.Forms.Label
    Friend WithEvents lbl_resT As System.Windows.Forms.Label
    Friend WithEvents lbl_resH As System.Windows.Forms.Label
    Friend WithEvents lblWt2 As System.Windows.Forms.Label
    Friend WithEvents lblWft2 As System.Windows.Forms.Label
    Friend WithEvents lblW2 As System.Windows.Forms.Label
    Friend WithEvents lblPD2 As System.Windows.Forms.Label
    Friend WithEvents lblWs2 As System.Windows.Forms.Label
    Friend WithEvents LblH2 As System.Windows.Forms.Label
    Friend WithEvents lblV2 As System.Windows.Forms.Label
    Friend WithEvents lblE2 As System.Windows.Forms.Label
    Friend WithEvents lblFp2 As System.Windows.Forms.Label
    Friend WithEvents lblDp2 As System.Windows.Forms.Label
    Friend WithEvents lblWp2 As System.Windows.Forms.Label
    Friend WithEvents lblPNT2 As System.Windows.Forms.Label
    Friend WithEvents lblMM2 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MetricToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnglishToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ResetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtInput As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ControllerBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AdvancedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemperatureCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemperatureFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PressureHPaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PressureInHgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PressurePSIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EnthalpyKJkgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnthalpyBTUlbToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DensityPerVolumeGm3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DensityPerVolumeGrft3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DensityPerWeightGkgToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DensityPerWeightGrlbToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LengthMToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LengthFtToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
