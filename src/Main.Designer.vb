<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtResults = New System.Windows.Forms.RichTextBox
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lblMaxVpup = New System.Windows.Forms.Label
        Me.lblMinVpup = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblVpupTolerance = New System.Windows.Forms.Label
        Me.VpupToleranceSlider = New System.Windows.Forms.TrackBar
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblVpup = New System.Windows.Forms.Label
        Me.SystemVpupSlider = New System.Windows.Forms.TrackBar
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblHostVIL = New System.Windows.Forms.Label
        Me.lblHostIOL = New System.Windows.Forms.Label
        Me.HostVILSlider = New System.Windows.Forms.TrackBar
        Me.HostIOLSlider = New System.Windows.Forms.TrackBar
        Me.lblHostVOL = New System.Windows.Forms.Label
        Me.HostVOLSlider = New System.Windows.Forms.TrackBar
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblSlaveVpupMax = New System.Windows.Forms.Label
        Me.SlaveVpupMaxSlider = New System.Windows.Forms.TrackBar
        Me.Label15 = New System.Windows.Forms.Label
        Me.lblSlaveVpupMin = New System.Windows.Forms.Label
        Me.SlaveVpupMinSlider = New System.Windows.Forms.TrackBar
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblSlaveIMAX = New System.Windows.Forms.Label
        Me.SlaveIMAXSlider = New System.Windows.Forms.TrackBar
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblSlaveVIL = New System.Windows.Forms.Label
        Me.lblSlaveIOL = New System.Windows.Forms.Label
        Me.SlaveVILSlider = New System.Windows.Forms.TrackBar
        Me.SlaveIOLSlider = New System.Windows.Forms.TrackBar
        Me.lblSlaveVOL = New System.Windows.Forms.Label
        Me.SlaveVOLSlider = New System.Windows.Forms.TrackBar
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.VpupToleranceSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SystemVpupSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.HostVILSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HostIOLSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HostVOLSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.SlaveVpupMaxSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlaveVpupMinSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlaveIMAXSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlaveVILSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlaveIOLSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlaveVOLSlider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.txtResults)
        Me.GroupBox2.Location = New System.Drawing.Point(4, 282)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(616, 411)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Results (Right Click in Textbox to Copy to Clipboard)"
        '
        'txtResults
        '
        Me.txtResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResults.Location = New System.Drawing.Point(6, 19)
        Me.txtResults.Name = "txtResults"
        Me.txtResults.Size = New System.Drawing.Size(604, 386)
        Me.txtResults.TabIndex = 6
        Me.txtResults.Text = ""
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Location = New System.Drawing.Point(1, 2)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(619, 274)
        Me.TabControl.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(611, 248)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Host"
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.lblMaxVpup)
        Me.GroupBox4.Controls.Add(Me.lblMinVpup)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.lblVpupTolerance)
        Me.GroupBox4.Controls.Add(Me.VpupToleranceSlider)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.lblVpup)
        Me.GroupBox4.Controls.Add(Me.SystemVpupSlider)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 125)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(602, 117)
        Me.GroupBox4.TabIndex = 8
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "System Power - Pullup Voltage (Vpup)"
        '
        'lblMaxVpup
        '
        Me.lblMaxVpup.AutoSize = True
        Me.lblMaxVpup.Location = New System.Drawing.Point(113, 96)
        Me.lblMaxVpup.Name = "lblMaxVpup"
        Me.lblMaxVpup.Size = New System.Drawing.Size(32, 13)
        Me.lblMaxVpup.TabIndex = 20
        Me.lblMaxVpup.Text = "0.0 V"
        '
        'lblMinVpup
        '
        Me.lblMinVpup.AutoSize = True
        Me.lblMinVpup.Location = New System.Drawing.Point(113, 83)
        Me.lblMinVpup.Name = "lblMinVpup"
        Me.lblMinVpup.Size = New System.Drawing.Size(32, 13)
        Me.lblMinVpup.TabIndex = 19
        Me.lblMinVpup.Text = "0.0 V"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 96)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "System Max Vpup"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 83)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 13)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "System Min Vpup"
        '
        'lblVpupTolerance
        '
        Me.lblVpupTolerance.AutoSize = True
        Me.lblVpupTolerance.Location = New System.Drawing.Point(498, 58)
        Me.lblVpupTolerance.Name = "lblVpupTolerance"
        Me.lblVpupTolerance.Size = New System.Drawing.Size(35, 13)
        Me.lblVpupTolerance.TabIndex = 16
        Me.lblVpupTolerance.Text = "+/-0%"
        '
        'VpupToleranceSlider
        '
        Me.VpupToleranceSlider.AutoSize = False
        Me.VpupToleranceSlider.Location = New System.Drawing.Point(73, 48)
        Me.VpupToleranceSlider.Maximum = 100
        Me.VpupToleranceSlider.Name = "VpupToleranceSlider"
        Me.VpupToleranceSlider.Size = New System.Drawing.Size(418, 32)
        Me.VpupToleranceSlider.TabIndex = 15
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Tolerance"
        '
        'lblVpup
        '
        Me.lblVpup.AutoSize = True
        Me.lblVpup.Location = New System.Drawing.Point(498, 26)
        Me.lblVpup.Name = "lblVpup"
        Me.lblVpup.Size = New System.Drawing.Size(29, 13)
        Me.lblVpup.TabIndex = 13
        Me.lblVpup.Text = "0.0V"
        '
        'SystemVpupSlider
        '
        Me.SystemVpupSlider.AutoSize = False
        Me.SystemVpupSlider.Location = New System.Drawing.Point(73, 17)
        Me.SystemVpupSlider.Maximum = 100
        Me.SystemVpupSlider.Name = "SystemVpupSlider"
        Me.SystemVpupSlider.Size = New System.Drawing.Size(418, 31)
        Me.SystemVpupSlider.TabIndex = 12
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "System Vpup"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.lblHostVIL)
        Me.GroupBox1.Controls.Add(Me.lblHostIOL)
        Me.GroupBox1.Controls.Add(Me.HostVILSlider)
        Me.GroupBox1.Controls.Add(Me.HostIOLSlider)
        Me.GroupBox1.Controls.Add(Me.lblHostVOL)
        Me.GroupBox1.Controls.Add(Me.HostVOLSlider)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(605, 116)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Host Electrical Characteristics (i.e. Microprocessor)"
        '
        'lblHostVIL
        '
        Me.lblHostVIL.AutoSize = True
        Me.lblHostVIL.Location = New System.Drawing.Point(500, 87)
        Me.lblHostVIL.Name = "lblHostVIL"
        Me.lblHostVIL.Size = New System.Drawing.Size(29, 13)
        Me.lblHostVIL.TabIndex = 14
        Me.lblHostVIL.Text = "0.0V"
        '
        'lblHostIOL
        '
        Me.lblHostIOL.AutoSize = True
        Me.lblHostIOL.Location = New System.Drawing.Point(500, 58)
        Me.lblHostIOL.Name = "lblHostIOL"
        Me.lblHostIOL.Size = New System.Drawing.Size(37, 13)
        Me.lblHostIOL.TabIndex = 13
        Me.lblHostIOL.Text = "0.0mA"
        '
        'HostVILSlider
        '
        Me.HostVILSlider.AutoSize = False
        Me.HostVILSlider.Location = New System.Drawing.Point(75, 77)
        Me.HostVILSlider.Maximum = 100
        Me.HostVILSlider.Name = "HostVILSlider"
        Me.HostVILSlider.Size = New System.Drawing.Size(418, 33)
        Me.HostVILSlider.TabIndex = 12
        '
        'HostIOLSlider
        '
        Me.HostIOLSlider.AutoSize = False
        Me.HostIOLSlider.Location = New System.Drawing.Point(75, 46)
        Me.HostIOLSlider.Maximum = 100
        Me.HostIOLSlider.Name = "HostIOLSlider"
        Me.HostIOLSlider.Size = New System.Drawing.Size(418, 37)
        Me.HostIOLSlider.TabIndex = 11
        '
        'lblHostVOL
        '
        Me.lblHostVOL.AutoSize = True
        Me.lblHostVOL.Location = New System.Drawing.Point(500, 28)
        Me.lblHostVOL.Name = "lblHostVOL"
        Me.lblHostVOL.Size = New System.Drawing.Size(29, 13)
        Me.lblHostVOL.TabIndex = 10
        Me.lblHostVOL.Text = "0.0V"
        '
        'HostVOLSlider
        '
        Me.HostVOLSlider.AutoSize = False
        Me.HostVOLSlider.Location = New System.Drawing.Point(75, 15)
        Me.HostVOLSlider.Maximum = 100
        Me.HostVOLSlider.Name = "HostVOLSlider"
        Me.HostVOLSlider.Size = New System.Drawing.Size(418, 39)
        Me.HostVOLSlider.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(29, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Max VIL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(51, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "IOL"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(47, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "VOL"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(611, 248)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Slave"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.lblSlaveVpupMax)
        Me.GroupBox3.Controls.Add(Me.SlaveVpupMaxSlider)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.lblSlaveVpupMin)
        Me.GroupBox3.Controls.Add(Me.SlaveVpupMinSlider)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.lblSlaveIMAX)
        Me.GroupBox3.Controls.Add(Me.SlaveIMAXSlider)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.lblSlaveVIL)
        Me.GroupBox3.Controls.Add(Me.lblSlaveIOL)
        Me.GroupBox3.Controls.Add(Me.SlaveVILSlider)
        Me.GroupBox3.Controls.Add(Me.SlaveIOLSlider)
        Me.GroupBox3.Controls.Add(Me.lblSlaveVOL)
        Me.GroupBox3.Controls.Add(Me.SlaveVOLSlider)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(609, 245)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Slave Electrical Characteristics (i.e. DS2431)"
        '
        'lblSlaveVpupMax
        '
        Me.lblSlaveVpupMax.AutoSize = True
        Me.lblSlaveVpupMax.Location = New System.Drawing.Point(502, 160)
        Me.lblSlaveVpupMax.Name = "lblSlaveVpupMax"
        Me.lblSlaveVpupMax.Size = New System.Drawing.Size(29, 13)
        Me.lblSlaveVpupMax.TabIndex = 24
        Me.lblSlaveVpupMax.Text = "0.0V"
        '
        'SlaveVpupMaxSlider
        '
        Me.SlaveVpupMaxSlider.AutoSize = False
        Me.SlaveVpupMaxSlider.Location = New System.Drawing.Point(77, 151)
        Me.SlaveVpupMaxSlider.Maximum = 100
        Me.SlaveVpupMaxSlider.Name = "SlaveVpupMaxSlider"
        Me.SlaveVpupMaxSlider.Size = New System.Drawing.Size(418, 31)
        Me.SlaveVpupMaxSlider.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(22, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Vpup Max"
        '
        'lblSlaveVpupMin
        '
        Me.lblSlaveVpupMin.AutoSize = True
        Me.lblSlaveVpupMin.Location = New System.Drawing.Point(502, 129)
        Me.lblSlaveVpupMin.Name = "lblSlaveVpupMin"
        Me.lblSlaveVpupMin.Size = New System.Drawing.Size(29, 13)
        Me.lblSlaveVpupMin.TabIndex = 21
        Me.lblSlaveVpupMin.Text = "0.0V"
        '
        'SlaveVpupMinSlider
        '
        Me.SlaveVpupMinSlider.AutoSize = False
        Me.SlaveVpupMinSlider.Location = New System.Drawing.Point(77, 120)
        Me.SlaveVpupMinSlider.Maximum = 100
        Me.SlaveVpupMinSlider.Name = "SlaveVpupMinSlider"
        Me.SlaveVpupMinSlider.Size = New System.Drawing.Size(418, 31)
        Me.SlaveVpupMinSlider.TabIndex = 20
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "Vpup Min"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(87, 185)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(431, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Maximum Current Required (i.e. Input Load, EEPROM Copy, Temp Conversion, SHA, et" & _
            "c.)"
        '
        'lblSlaveIMAX
        '
        Me.lblSlaveIMAX.AutoSize = True
        Me.lblSlaveIMAX.Location = New System.Drawing.Point(502, 210)
        Me.lblSlaveIMAX.Name = "lblSlaveIMAX"
        Me.lblSlaveIMAX.Size = New System.Drawing.Size(37, 13)
        Me.lblSlaveIMAX.TabIndex = 17
        Me.lblSlaveIMAX.Text = "0.0mA"
        '
        'SlaveIMAXSlider
        '
        Me.SlaveIMAXSlider.AutoSize = False
        Me.SlaveIMAXSlider.Location = New System.Drawing.Point(77, 201)
        Me.SlaveIMAXSlider.Maximum = 200
        Me.SlaveIMAXSlider.Name = "SlaveIMAXSlider"
        Me.SlaveIMAXSlider.Size = New System.Drawing.Size(418, 31)
        Me.SlaveIMAXSlider.TabIndex = 16
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(48, 210)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Imax"
        '
        'lblSlaveVIL
        '
        Me.lblSlaveVIL.AutoSize = True
        Me.lblSlaveVIL.Location = New System.Drawing.Point(502, 92)
        Me.lblSlaveVIL.Name = "lblSlaveVIL"
        Me.lblSlaveVIL.Size = New System.Drawing.Size(29, 13)
        Me.lblSlaveVIL.TabIndex = 14
        Me.lblSlaveVIL.Text = "0.0V"
        '
        'lblSlaveIOL
        '
        Me.lblSlaveIOL.AutoSize = True
        Me.lblSlaveIOL.Location = New System.Drawing.Point(502, 60)
        Me.lblSlaveIOL.Name = "lblSlaveIOL"
        Me.lblSlaveIOL.Size = New System.Drawing.Size(37, 13)
        Me.lblSlaveIOL.TabIndex = 13
        Me.lblSlaveIOL.Text = "0.0mA"
        '
        'SlaveVILSlider
        '
        Me.SlaveVILSlider.AutoSize = False
        Me.SlaveVILSlider.Location = New System.Drawing.Point(77, 83)
        Me.SlaveVILSlider.Maximum = 100
        Me.SlaveVILSlider.Name = "SlaveVILSlider"
        Me.SlaveVILSlider.Size = New System.Drawing.Size(418, 31)
        Me.SlaveVILSlider.TabIndex = 12
        '
        'SlaveIOLSlider
        '
        Me.SlaveIOLSlider.AutoSize = False
        Me.SlaveIOLSlider.Location = New System.Drawing.Point(77, 51)
        Me.SlaveIOLSlider.Maximum = 100
        Me.SlaveIOLSlider.Name = "SlaveIOLSlider"
        Me.SlaveIOLSlider.Size = New System.Drawing.Size(418, 31)
        Me.SlaveIOLSlider.TabIndex = 11
        '
        'lblSlaveVOL
        '
        Me.lblSlaveVOL.AutoSize = True
        Me.lblSlaveVOL.Location = New System.Drawing.Point(502, 28)
        Me.lblSlaveVOL.Name = "lblSlaveVOL"
        Me.lblSlaveVOL.Size = New System.Drawing.Size(29, 13)
        Me.lblSlaveVOL.TabIndex = 10
        Me.lblSlaveVOL.Text = "0.0V"
        '
        'SlaveVOLSlider
        '
        Me.SlaveVOLSlider.AutoSize = False
        Me.SlaveVOLSlider.Location = New System.Drawing.Point(77, 19)
        Me.SlaveVOLSlider.Maximum = 100
        Me.SlaveVOLSlider.Name = "SlaveVOLSlider"
        Me.SlaveVOLSlider.Size = New System.Drawing.Size(418, 31)
        Me.SlaveVOLSlider.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(27, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Max VIL"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(49, 60)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "IOL"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(45, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "VOL"
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 705)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "1-Wire Pullup Resistor Calculator"
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.VpupToleranceSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SystemVpupSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.HostVILSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HostIOLSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HostVOLSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.SlaveVpupMaxSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlaveVpupMinSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlaveIMAXSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlaveVILSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlaveIOLSlider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlaveVOLSlider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtResults As System.Windows.Forms.RichTextBox
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblHostVIL As System.Windows.Forms.Label
    Friend WithEvents lblHostIOL As System.Windows.Forms.Label
    Friend WithEvents HostVILSlider As System.Windows.Forms.TrackBar
    Friend WithEvents HostIOLSlider As System.Windows.Forms.TrackBar
    Friend WithEvents lblHostVOL As System.Windows.Forms.Label
    Friend WithEvents HostVOLSlider As System.Windows.Forms.TrackBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSlaveVpupMax As System.Windows.Forms.Label
    Friend WithEvents SlaveVpupMaxSlider As System.Windows.Forms.TrackBar
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblSlaveVpupMin As System.Windows.Forms.Label
    Friend WithEvents SlaveVpupMinSlider As System.Windows.Forms.TrackBar
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSlaveIMAX As System.Windows.Forms.Label
    Friend WithEvents SlaveIMAXSlider As System.Windows.Forms.TrackBar
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblSlaveVIL As System.Windows.Forms.Label
    Friend WithEvents lblSlaveIOL As System.Windows.Forms.Label
    Friend WithEvents SlaveVILSlider As System.Windows.Forms.TrackBar
    Friend WithEvents SlaveIOLSlider As System.Windows.Forms.TrackBar
    Friend WithEvents lblSlaveVOL As System.Windows.Forms.Label
    Friend WithEvents SlaveVOLSlider As System.Windows.Forms.TrackBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblMaxVpup As System.Windows.Forms.Label
    Friend WithEvents lblMinVpup As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblVpupTolerance As System.Windows.Forms.Label
    Friend WithEvents VpupToleranceSlider As System.Windows.Forms.TrackBar
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblVpup As System.Windows.Forms.Label
    Friend WithEvents SystemVpupSlider As System.Windows.Forms.TrackBar
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
