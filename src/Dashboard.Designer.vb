<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dashboard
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
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Ramp = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Htr4Enable = New System.Windows.Forms.CheckBox
        Me.Htr4Actual = New System.Windows.Forms.TextBox
        Me.Htr4Setpoint = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Htr3Enable = New System.Windows.Forms.CheckBox
        Me.Htr3Actual = New System.Windows.Forms.TextBox
        Me.Htr3Setpoint = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Htr2Enable = New System.Windows.Forms.CheckBox
        Me.Htr1Enable = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Htr2Actual = New System.Windows.Forms.TextBox
        Me.Htr2Setpoint = New System.Windows.Forms.TextBox
        Me.Htr1Actual = New System.Windows.Forms.TextBox
        Me.Htr1Setpoint = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.EPC2Enable = New System.Windows.Forms.CheckBox
        Me.EPC1Enable = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.EPC2Actual = New System.Windows.Forms.TextBox
        Me.EPC2Setpoint = New System.Windows.Forms.TextBox
        Me.EPC1Actual = New System.Windows.Forms.TextBox
        Me.EPC1Setpoint = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.BeadIgnitor = New System.Windows.Forms.Button
        Me.IonZero = New System.Windows.Forms.Button
        Me.IonOffset = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.IonEnable = New System.Windows.Forms.CheckBox
        Me.GainSetpoint = New System.Windows.Forms.ComboBox
        Me.BeadEnable = New System.Windows.Forms.CheckBox
        Me.BeadSetpoint = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.BiasEnable = New System.Windows.Forms.CheckBox
        Me.BiasSetpoint = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.IONHVEnable = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.IonActual = New System.Windows.Forms.TextBox
        Me.IonSetpoint = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TCD2Zero = New System.Windows.Forms.Button
        Me.TCD2Offset = New System.Windows.Forms.TextBox
        Me.TCD2Enable = New System.Windows.Forms.CheckBox
        Me.TCD2Gain = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TCD2Actual = New System.Windows.Forms.TextBox
        Me.TCD2Volts = New System.Windows.Forms.TextBox
        Me.TCD1Zero = New System.Windows.Forms.Button
        Me.TCD1Offset = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.TCD1Enable = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.TCD1Gain = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.TCD1Actual = New System.Windows.Forms.TextBox
        Me.TCD1Volts = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label18 = New System.Windows.Forms.Label
        Me.Actuator = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Slot = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Version = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.BuildDate = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Configuration = New System.Windows.Forms.ComboBox
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.KeyboardBox = New System.Windows.Forms.RichTextBox
        Me.Monitor = New System.Windows.Forms.ListBox
        Me.AvailablePorts = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(17, 41)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(749, 311)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Ramp)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Htr4Enable)
        Me.TabPage1.Controls.Add(Me.Htr4Actual)
        Me.TabPage1.Controls.Add(Me.Htr4Setpoint)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Htr3Enable)
        Me.TabPage1.Controls.Add(Me.Htr3Actual)
        Me.TabPage1.Controls.Add(Me.Htr3Setpoint)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Htr2Enable)
        Me.TabPage1.Controls.Add(Me.Htr1Enable)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Htr2Actual)
        Me.TabPage1.Controls.Add(Me.Htr2Setpoint)
        Me.TabPage1.Controls.Add(Me.Htr1Actual)
        Me.TabPage1.Controls.Add(Me.Htr1Setpoint)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(741, 285)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Heaters"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(328, 196)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "0 for Ballistic"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(104, 196)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 13)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Oven Ramp"
        '
        'Ramp
        '
        Me.Ramp.Location = New System.Drawing.Point(187, 189)
        Me.Ramp.Name = "Ramp"
        Me.Ramp.Size = New System.Drawing.Size(100, 20)
        Me.Ramp.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(104, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Oven / Htr4"
        '
        'Htr4Enable
        '
        Me.Htr4Enable.AutoSize = True
        Me.Htr4Enable.Location = New System.Drawing.Point(470, 159)
        Me.Htr4Enable.Name = "Htr4Enable"
        Me.Htr4Enable.Size = New System.Drawing.Size(65, 17)
        Me.Htr4Enable.TabIndex = 16
        Me.Htr4Enable.Text = "Enabled"
        Me.Htr4Enable.UseVisualStyleBackColor = True
        '
        'Htr4Actual
        '
        Me.Htr4Actual.Location = New System.Drawing.Point(331, 152)
        Me.Htr4Actual.Name = "Htr4Actual"
        Me.Htr4Actual.ReadOnly = True
        Me.Htr4Actual.Size = New System.Drawing.Size(100, 20)
        Me.Htr4Actual.TabIndex = 15
        '
        'Htr4Setpoint
        '
        Me.Htr4Setpoint.Location = New System.Drawing.Point(187, 153)
        Me.Htr4Setpoint.Name = "Htr4Setpoint"
        Me.Htr4Setpoint.Size = New System.Drawing.Size(100, 20)
        Me.Htr4Setpoint.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(104, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Heater 3"
        '
        'Htr3Enable
        '
        Me.Htr3Enable.AutoSize = True
        Me.Htr3Enable.Location = New System.Drawing.Point(470, 124)
        Me.Htr3Enable.Name = "Htr3Enable"
        Me.Htr3Enable.Size = New System.Drawing.Size(65, 17)
        Me.Htr3Enable.TabIndex = 12
        Me.Htr3Enable.Text = "Enabled"
        Me.Htr3Enable.UseVisualStyleBackColor = True
        '
        'Htr3Actual
        '
        Me.Htr3Actual.Location = New System.Drawing.Point(331, 117)
        Me.Htr3Actual.Name = "Htr3Actual"
        Me.Htr3Actual.ReadOnly = True
        Me.Htr3Actual.Size = New System.Drawing.Size(100, 20)
        Me.Htr3Actual.TabIndex = 11
        '
        'Htr3Setpoint
        '
        Me.Htr3Setpoint.Location = New System.Drawing.Point(187, 118)
        Me.Htr3Setpoint.Name = "Htr3Setpoint"
        Me.Htr3Setpoint.Size = New System.Drawing.Size(100, 20)
        Me.Htr3Setpoint.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(104, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Heater 2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(104, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Heater 1"
        '
        'Htr2Enable
        '
        Me.Htr2Enable.AutoSize = True
        Me.Htr2Enable.Location = New System.Drawing.Point(470, 93)
        Me.Htr2Enable.Name = "Htr2Enable"
        Me.Htr2Enable.Size = New System.Drawing.Size(65, 17)
        Me.Htr2Enable.TabIndex = 7
        Me.Htr2Enable.Text = "Enabled"
        Me.Htr2Enable.UseVisualStyleBackColor = True
        '
        'Htr1Enable
        '
        Me.Htr1Enable.AutoSize = True
        Me.Htr1Enable.Location = New System.Drawing.Point(470, 58)
        Me.Htr1Enable.Name = "Htr1Enable"
        Me.Htr1Enable.Size = New System.Drawing.Size(65, 17)
        Me.Htr1Enable.TabIndex = 6
        Me.Htr1Enable.Text = "Enabled"
        Me.Htr1Enable.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(328, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Actual"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(187, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Setpoint"
        '
        'Htr2Actual
        '
        Me.Htr2Actual.Location = New System.Drawing.Point(331, 86)
        Me.Htr2Actual.Name = "Htr2Actual"
        Me.Htr2Actual.ReadOnly = True
        Me.Htr2Actual.Size = New System.Drawing.Size(100, 20)
        Me.Htr2Actual.TabIndex = 3
        '
        'Htr2Setpoint
        '
        Me.Htr2Setpoint.Location = New System.Drawing.Point(187, 87)
        Me.Htr2Setpoint.Name = "Htr2Setpoint"
        Me.Htr2Setpoint.Size = New System.Drawing.Size(100, 20)
        Me.Htr2Setpoint.TabIndex = 2
        '
        'Htr1Actual
        '
        Me.Htr1Actual.Location = New System.Drawing.Point(331, 51)
        Me.Htr1Actual.Name = "Htr1Actual"
        Me.Htr1Actual.ReadOnly = True
        Me.Htr1Actual.Size = New System.Drawing.Size(100, 20)
        Me.Htr1Actual.TabIndex = 1
        '
        'Htr1Setpoint
        '
        Me.Htr1Setpoint.Location = New System.Drawing.Point(187, 52)
        Me.Htr1Setpoint.Name = "Htr1Setpoint"
        Me.Htr1Setpoint.Size = New System.Drawing.Size(100, 20)
        Me.Htr1Setpoint.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.EPC2Enable)
        Me.TabPage2.Controls.Add(Me.EPC1Enable)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.EPC2Actual)
        Me.TabPage2.Controls.Add(Me.EPC2Setpoint)
        Me.TabPage2.Controls.Add(Me.EPC1Actual)
        Me.TabPage2.Controls.Add(Me.EPC1Setpoint)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(741, 285)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "EPCs"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(104, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "EPC 2"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(104, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(37, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "EPC 1"
        '
        'EPC2Enable
        '
        Me.EPC2Enable.AutoSize = True
        Me.EPC2Enable.Location = New System.Drawing.Point(470, 92)
        Me.EPC2Enable.Name = "EPC2Enable"
        Me.EPC2Enable.Size = New System.Drawing.Size(65, 17)
        Me.EPC2Enable.TabIndex = 17
        Me.EPC2Enable.Text = "Enabled"
        Me.EPC2Enable.UseVisualStyleBackColor = True
        '
        'EPC1Enable
        '
        Me.EPC1Enable.AutoSize = True
        Me.EPC1Enable.Location = New System.Drawing.Point(470, 57)
        Me.EPC1Enable.Name = "EPC1Enable"
        Me.EPC1Enable.Size = New System.Drawing.Size(65, 17)
        Me.EPC1Enable.TabIndex = 16
        Me.EPC1Enable.Text = "Enabled"
        Me.EPC1Enable.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(328, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Actual"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(187, 32)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Setpoint"
        '
        'EPC2Actual
        '
        Me.EPC2Actual.Location = New System.Drawing.Point(331, 85)
        Me.EPC2Actual.Name = "EPC2Actual"
        Me.EPC2Actual.ReadOnly = True
        Me.EPC2Actual.Size = New System.Drawing.Size(100, 20)
        Me.EPC2Actual.TabIndex = 13
        '
        'EPC2Setpoint
        '
        Me.EPC2Setpoint.Location = New System.Drawing.Point(187, 86)
        Me.EPC2Setpoint.Name = "EPC2Setpoint"
        Me.EPC2Setpoint.Size = New System.Drawing.Size(100, 20)
        Me.EPC2Setpoint.TabIndex = 12
        '
        'EPC1Actual
        '
        Me.EPC1Actual.Location = New System.Drawing.Point(331, 50)
        Me.EPC1Actual.Name = "EPC1Actual"
        Me.EPC1Actual.ReadOnly = True
        Me.EPC1Actual.Size = New System.Drawing.Size(100, 20)
        Me.EPC1Actual.TabIndex = 11
        '
        'EPC1Setpoint
        '
        Me.EPC1Setpoint.Location = New System.Drawing.Point(187, 51)
        Me.EPC1Setpoint.Name = "EPC1Setpoint"
        Me.EPC1Setpoint.Size = New System.Drawing.Size(100, 20)
        Me.EPC1Setpoint.TabIndex = 10
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.BeadIgnitor)
        Me.TabPage3.Controls.Add(Me.IonZero)
        Me.TabPage3.Controls.Add(Me.IonOffset)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.IonEnable)
        Me.TabPage3.Controls.Add(Me.GainSetpoint)
        Me.TabPage3.Controls.Add(Me.BeadEnable)
        Me.TabPage3.Controls.Add(Me.BeadSetpoint)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.BiasEnable)
        Me.TabPage3.Controls.Add(Me.BiasSetpoint)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.IONHVEnable)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.IonActual)
        Me.TabPage3.Controls.Add(Me.IonSetpoint)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(741, 285)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ION Amp"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'BeadIgnitor
        '
        Me.BeadIgnitor.Location = New System.Drawing.Point(95, 119)
        Me.BeadIgnitor.Name = "BeadIgnitor"
        Me.BeadIgnitor.Size = New System.Drawing.Size(75, 23)
        Me.BeadIgnitor.TabIndex = 40
        Me.BeadIgnitor.Text = "Bead"
        Me.BeadIgnitor.UseVisualStyleBackColor = True
        '
        'IonZero
        '
        Me.IonZero.Location = New System.Drawing.Point(328, 168)
        Me.IonZero.Name = "IonZero"
        Me.IonZero.Size = New System.Drawing.Size(75, 23)
        Me.IonZero.TabIndex = 39
        Me.IonZero.Text = "Zero"
        Me.IonZero.UseVisualStyleBackColor = True
        '
        'IonOffset
        '
        Me.IonOffset.Location = New System.Drawing.Point(195, 172)
        Me.IonOffset.Name = "IonOffset"
        Me.IonOffset.Size = New System.Drawing.Size(100, 20)
        Me.IonOffset.TabIndex = 38
        Me.IonOffset.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(112, 179)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(35, 13)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Offset"
        '
        'IonEnable
        '
        Me.IonEnable.AutoSize = True
        Me.IonEnable.Location = New System.Drawing.Point(328, 222)
        Me.IonEnable.Name = "IonEnable"
        Me.IonEnable.Size = New System.Drawing.Size(65, 17)
        Me.IonEnable.TabIndex = 36
        Me.IonEnable.Text = "Enabled"
        Me.IonEnable.UseVisualStyleBackColor = True
        '
        'GainSetpoint
        '
        Me.GainSetpoint.FormattingEnabled = True
        Me.GainSetpoint.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.GainSetpoint.Location = New System.Drawing.Point(195, 144)
        Me.GainSetpoint.Name = "GainSetpoint"
        Me.GainSetpoint.Size = New System.Drawing.Size(100, 21)
        Me.GainSetpoint.TabIndex = 35
        Me.GainSetpoint.Text = "4"
        '
        'BeadEnable
        '
        Me.BeadEnable.AutoSize = True
        Me.BeadEnable.Location = New System.Drawing.Point(328, 125)
        Me.BeadEnable.Name = "BeadEnable"
        Me.BeadEnable.Size = New System.Drawing.Size(65, 17)
        Me.BeadEnable.TabIndex = 33
        Me.BeadEnable.Text = "Enabled"
        Me.BeadEnable.UseVisualStyleBackColor = True
        '
        'BeadSetpoint
        '
        Me.BeadSetpoint.Location = New System.Drawing.Point(195, 119)
        Me.BeadSetpoint.Name = "BeadSetpoint"
        Me.BeadSetpoint.Size = New System.Drawing.Size(100, 20)
        Me.BeadSetpoint.TabIndex = 32
        Me.BeadSetpoint.Text = "5"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(112, 152)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 13)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "Gain"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(112, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(27, 13)
        Me.Label16.TabIndex = 28
        Me.Label16.Text = "Bias"
        '
        'BiasEnable
        '
        Me.BiasEnable.AutoSize = True
        Me.BiasEnable.Location = New System.Drawing.Point(328, 99)
        Me.BiasEnable.Name = "BiasEnable"
        Me.BiasEnable.Size = New System.Drawing.Size(65, 17)
        Me.BiasEnable.TabIndex = 27
        Me.BiasEnable.Text = "Enabled"
        Me.BiasEnable.UseVisualStyleBackColor = True
        '
        'BiasSetpoint
        '
        Me.BiasSetpoint.Location = New System.Drawing.Point(195, 93)
        Me.BiasSetpoint.Name = "BiasSetpoint"
        Me.BiasSetpoint.Size = New System.Drawing.Size(100, 20)
        Me.BiasSetpoint.TabIndex = 25
        Me.BiasSetpoint.Text = "-50"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(112, 74)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Ion HV"
        '
        'IONHVEnable
        '
        Me.IONHVEnable.AutoSize = True
        Me.IONHVEnable.Location = New System.Drawing.Point(328, 73)
        Me.IONHVEnable.Name = "IONHVEnable"
        Me.IONHVEnable.Size = New System.Drawing.Size(65, 17)
        Me.IONHVEnable.TabIndex = 23
        Me.IONHVEnable.Text = "Enabled"
        Me.IONHVEnable.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(112, 223)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Signal"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(195, 48)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(46, 13)
        Me.Label15.TabIndex = 21
        Me.Label15.Text = "Setpoint"
        '
        'IonActual
        '
        Me.IonActual.Location = New System.Drawing.Point(195, 216)
        Me.IonActual.Name = "IonActual"
        Me.IonActual.ReadOnly = True
        Me.IonActual.Size = New System.Drawing.Size(100, 20)
        Me.IonActual.TabIndex = 20
        '
        'IonSetpoint
        '
        Me.IonSetpoint.Location = New System.Drawing.Point(195, 67)
        Me.IonSetpoint.Name = "IonSetpoint"
        Me.IonSetpoint.Size = New System.Drawing.Size(100, 20)
        Me.IonSetpoint.TabIndex = 19
        Me.IonSetpoint.Text = "600"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TCD2Zero)
        Me.TabPage4.Controls.Add(Me.TCD2Offset)
        Me.TabPage4.Controls.Add(Me.TCD2Enable)
        Me.TabPage4.Controls.Add(Me.TCD2Gain)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.TCD2Actual)
        Me.TabPage4.Controls.Add(Me.TCD2Volts)
        Me.TabPage4.Controls.Add(Me.TCD1Zero)
        Me.TabPage4.Controls.Add(Me.TCD1Offset)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.TCD1Enable)
        Me.TabPage4.Controls.Add(Me.Label21)
        Me.TabPage4.Controls.Add(Me.TCD1Gain)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.TCD1Actual)
        Me.TabPage4.Controls.Add(Me.TCD1Volts)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(741, 285)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "TCD"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TCD2Zero
        '
        Me.TCD2Zero.Location = New System.Drawing.Point(336, 171)
        Me.TCD2Zero.Name = "TCD2Zero"
        Me.TCD2Zero.Size = New System.Drawing.Size(75, 23)
        Me.TCD2Zero.TabIndex = 65
        Me.TCD2Zero.Text = "Zero"
        Me.TCD2Zero.UseVisualStyleBackColor = True
        '
        'TCD2Offset
        '
        Me.TCD2Offset.AcceptsReturn = True
        Me.TCD2Offset.Location = New System.Drawing.Point(322, 119)
        Me.TCD2Offset.Name = "TCD2Offset"
        Me.TCD2Offset.Size = New System.Drawing.Size(100, 20)
        Me.TCD2Offset.TabIndex = 64
        Me.TCD2Offset.Text = "0"
        '
        'TCD2Enable
        '
        Me.TCD2Enable.AutoSize = True
        Me.TCD2Enable.Location = New System.Drawing.Point(322, 251)
        Me.TCD2Enable.Name = "TCD2Enable"
        Me.TCD2Enable.Size = New System.Drawing.Size(65, 17)
        Me.TCD2Enable.TabIndex = 63
        Me.TCD2Enable.Text = "Enabled"
        Me.TCD2Enable.UseVisualStyleBackColor = True
        '
        'TCD2Gain
        '
        Me.TCD2Gain.AcceptsReturn = True
        Me.TCD2Gain.Location = New System.Drawing.Point(322, 93)
        Me.TCD2Gain.Name = "TCD2Gain"
        Me.TCD2Gain.Size = New System.Drawing.Size(100, 20)
        Me.TCD2Gain.TabIndex = 62
        Me.TCD2Gain.Text = "5"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(322, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(35, 13)
        Me.Label22.TabIndex = 60
        Me.Label22.Text = "TCD2"
        '
        'TCD2Actual
        '
        Me.TCD2Actual.Location = New System.Drawing.Point(322, 216)
        Me.TCD2Actual.Name = "TCD2Actual"
        Me.TCD2Actual.ReadOnly = True
        Me.TCD2Actual.Size = New System.Drawing.Size(100, 20)
        Me.TCD2Actual.TabIndex = 59
        '
        'TCD2Volts
        '
        Me.TCD2Volts.AcceptsReturn = True
        Me.TCD2Volts.Location = New System.Drawing.Point(322, 67)
        Me.TCD2Volts.Name = "TCD2Volts"
        Me.TCD2Volts.Size = New System.Drawing.Size(100, 20)
        Me.TCD2Volts.TabIndex = 58
        Me.TCD2Volts.Text = "600"
        '
        'TCD1Zero
        '
        Me.TCD1Zero.Location = New System.Drawing.Point(211, 171)
        Me.TCD1Zero.Name = "TCD1Zero"
        Me.TCD1Zero.Size = New System.Drawing.Size(75, 23)
        Me.TCD1Zero.TabIndex = 57
        Me.TCD1Zero.Text = "Zero"
        Me.TCD1Zero.UseVisualStyleBackColor = True
        '
        'TCD1Offset
        '
        Me.TCD1Offset.AcceptsReturn = True
        Me.TCD1Offset.Location = New System.Drawing.Point(197, 119)
        Me.TCD1Offset.Name = "TCD1Offset"
        Me.TCD1Offset.Size = New System.Drawing.Size(100, 20)
        Me.TCD1Offset.TabIndex = 56
        Me.TCD1Offset.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(114, 126)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 55
        Me.Label20.Text = "Offset"
        '
        'TCD1Enable
        '
        Me.TCD1Enable.AutoSize = True
        Me.TCD1Enable.Location = New System.Drawing.Point(197, 251)
        Me.TCD1Enable.Name = "TCD1Enable"
        Me.TCD1Enable.Size = New System.Drawing.Size(65, 17)
        Me.TCD1Enable.TabIndex = 54
        Me.TCD1Enable.Text = "Enabled"
        Me.TCD1Enable.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(114, 100)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 13)
        Me.Label21.TabIndex = 52
        Me.Label21.Text = "Gain"
        '
        'TCD1Gain
        '
        Me.TCD1Gain.AcceptsReturn = True
        Me.TCD1Gain.Location = New System.Drawing.Point(197, 93)
        Me.TCD1Gain.Name = "TCD1Gain"
        Me.TCD1Gain.Size = New System.Drawing.Size(100, 20)
        Me.TCD1Gain.TabIndex = 50
        Me.TCD1Gain.Text = "5"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(114, 74)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 13)
        Me.Label24.TabIndex = 45
        Me.Label24.Text = "Drive Voltage"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(114, 223)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(36, 13)
        Me.Label25.TabIndex = 43
        Me.Label25.Text = "Signal"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(197, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "TCD1"
        '
        'TCD1Actual
        '
        Me.TCD1Actual.Location = New System.Drawing.Point(197, 216)
        Me.TCD1Actual.Name = "TCD1Actual"
        Me.TCD1Actual.ReadOnly = True
        Me.TCD1Actual.Size = New System.Drawing.Size(100, 20)
        Me.TCD1Actual.TabIndex = 41
        '
        'TCD1Volts
        '
        Me.TCD1Volts.AcceptsReturn = True
        Me.TCD1Volts.Location = New System.Drawing.Point(197, 67)
        Me.TCD1Volts.Name = "TCD1Volts"
        Me.TCD1Volts.Size = New System.Drawing.Size(100, 20)
        Me.TCD1Volts.TabIndex = 40
        Me.TCD1Volts.Text = "600"
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(741, 285)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "ECD"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Label18)
        Me.TabPage6.Controls.Add(Me.Actuator)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(741, 285)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Actuator"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(115, 115)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "Actuator %"
        '
        'Actuator
        '
        Me.Actuator.Location = New System.Drawing.Point(208, 108)
        Me.Actuator.Name = "Actuator"
        Me.Actuator.Size = New System.Drawing.Size(115, 20)
        Me.Actuator.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Slot)
        Me.TabPage7.Controls.Add(Me.Label34)
        Me.TabPage7.Controls.Add(Me.Version)
        Me.TabPage7.Controls.Add(Me.Label33)
        Me.TabPage7.Controls.Add(Me.Label32)
        Me.TabPage7.Controls.Add(Me.BuildDate)
        Me.TabPage7.Controls.Add(Me.Label31)
        Me.TabPage7.Controls.Add(Me.Configuration)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(741, 285)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Configuration"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Slot
        '
        Me.Slot.Location = New System.Drawing.Point(256, 117)
        Me.Slot.Name = "Slot"
        Me.Slot.ReadOnly = True
        Me.Slot.Size = New System.Drawing.Size(200, 20)
        Me.Slot.TabIndex = 9
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(173, 124)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(25, 13)
        Me.Label34.TabIndex = 8
        Me.Label34.Text = "Slot"
        '
        'Version
        '
        Me.Version.Location = New System.Drawing.Point(256, 84)
        Me.Version.Name = "Version"
        Me.Version.ReadOnly = True
        Me.Version.Size = New System.Drawing.Size(200, 20)
        Me.Version.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(173, 91)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(42, 13)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "Version"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(173, 158)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(57, 13)
        Me.Label32.TabIndex = 5
        Me.Label32.Text = "UDB Type"
        '
        'BuildDate
        '
        Me.BuildDate.Location = New System.Drawing.Point(256, 51)
        Me.BuildDate.Name = "BuildDate"
        Me.BuildDate.ReadOnly = True
        Me.BuildDate.Size = New System.Drawing.Size(200, 20)
        Me.BuildDate.TabIndex = 4
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(173, 58)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(56, 13)
        Me.Label31.TabIndex = 3
        Me.Label31.Text = "Build Date"
        '
        'Configuration
        '
        Me.Configuration.FormattingEnabled = True
        Me.Configuration.Items.AddRange(New Object() {"NONE", "FID", "FPD", "PID", "HID", "BCD", "TID", "NPD", "TCD", "ECD"})
        Me.Configuration.Location = New System.Drawing.Point(256, 150)
        Me.Configuration.Name = "Configuration"
        Me.Configuration.Size = New System.Drawing.Size(200, 21)
        Me.Configuration.TabIndex = 2
        '
        'SerialPort1
        '
        '
        'KeyboardBox
        '
        Me.KeyboardBox.Location = New System.Drawing.Point(17, 371)
        Me.KeyboardBox.Name = "KeyboardBox"
        Me.KeyboardBox.Size = New System.Drawing.Size(374, 133)
        Me.KeyboardBox.TabIndex = 3
        Me.KeyboardBox.Text = ""
        '
        'Monitor
        '
        Me.Monitor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Monitor.FormattingEnabled = True
        Me.Monitor.Location = New System.Drawing.Point(401, 376)
        Me.Monitor.Name = "Monitor"
        Me.Monitor.Size = New System.Drawing.Size(370, 134)
        Me.Monitor.TabIndex = 4
        '
        'AvailablePorts
        '
        Me.AvailablePorts.FormattingEnabled = True
        Me.AvailablePorts.Location = New System.Drawing.Point(80, 3)
        Me.AvailablePorts.Name = "AvailablePorts"
        Me.AvailablePorts.Size = New System.Drawing.Size(121, 21)
        Me.AvailablePorts.TabIndex = 9
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(14, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(50, 13)
        Me.Label27.TabIndex = 12
        Me.Label27.Text = "Com Port"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(14, 355)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(52, 13)
        Me.Label28.TabIndex = 13
        Me.Label28.Text = "Keyboard"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(398, 355)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 13)
        Me.Label29.TabIndex = 14
        Me.Label29.Text = "Display"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(208, 11)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 13)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "Version 1.5"
        '
        'Dashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 516)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.AvailablePorts)
        Me.Controls.Add(Me.Monitor)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.KeyboardBox)
        Me.Name = "Dashboard"
        Me.Text = "SOLROTIA Dashboard"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Htr2Actual As System.Windows.Forms.TextBox
    Friend WithEvents Htr2Setpoint As System.Windows.Forms.TextBox
    Friend WithEvents Htr1Actual As System.Windows.Forms.TextBox
    Friend WithEvents Htr1Setpoint As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Htr2Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Htr1Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents KeyboardBox As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Htr4Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Htr4Actual As System.Windows.Forms.TextBox
    Friend WithEvents Htr4Setpoint As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Htr3Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Htr3Actual As System.Windows.Forms.TextBox
    Friend WithEvents Htr3Setpoint As System.Windows.Forms.TextBox
    Friend WithEvents Ramp As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents EPC2Enable As System.Windows.Forms.CheckBox
    Friend WithEvents EPC1Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents EPC2Actual As System.Windows.Forms.TextBox
    Friend WithEvents EPC2Setpoint As System.Windows.Forms.TextBox
    Friend WithEvents EPC1Actual As System.Windows.Forms.TextBox
    Friend WithEvents EPC1Setpoint As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents BiasEnable As System.Windows.Forms.CheckBox
    Friend WithEvents BiasSetpoint As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents IONHVEnable As System.Windows.Forms.CheckBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents IonActual As System.Windows.Forms.TextBox
    Friend WithEvents IonSetpoint As System.Windows.Forms.TextBox
    Friend WithEvents BeadEnable As System.Windows.Forms.CheckBox
    Friend WithEvents BeadSetpoint As System.Windows.Forms.TextBox
    Friend WithEvents GainSetpoint As System.Windows.Forms.ComboBox
    Friend WithEvents IonEnable As System.Windows.Forms.CheckBox
    Friend WithEvents Monitor As System.Windows.Forms.ListBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents IonOffset As System.Windows.Forms.TextBox
    Friend WithEvents IonZero As System.Windows.Forms.Button
    Friend WithEvents TCD1Zero As System.Windows.Forms.Button
    Friend WithEvents TCD1Offset As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TCD1Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TCD1Gain As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents TCD1Actual As System.Windows.Forms.TextBox
    Friend WithEvents TCD1Volts As System.Windows.Forms.TextBox
    Friend WithEvents TCD2Zero As System.Windows.Forms.Button
    Friend WithEvents TCD2Offset As System.Windows.Forms.TextBox
    Friend WithEvents TCD2Enable As System.Windows.Forms.CheckBox
    Friend WithEvents TCD2Gain As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TCD2Actual As System.Windows.Forms.TextBox
    Friend WithEvents TCD2Volts As System.Windows.Forms.TextBox
    Friend WithEvents AvailablePorts As System.Windows.Forms.ComboBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents BeadIgnitor As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Actuator As System.Windows.Forms.TextBox
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents Configuration As System.Windows.Forms.ComboBox
    Friend WithEvents Slot As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Version As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents BuildDate As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label

End Class
