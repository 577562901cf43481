Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class form1
#Region " Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents tmrWms As System.Windows.Forms.Timer
    Public WithEvents Txtcountvalueinit As System.Windows.Forms.TextBox
    Public WithEvents LblCounter As System.Windows.Forms.Label
    Public WithEvents Lblcountvalue As System.Windows.Forms.Label
    Public WithEvents Line3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Fracounter As System.Windows.Forms.GroupBox
    Public WithEvents _OptPwm_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OptPwm_0 As System.Windows.Forms.RadioButton
    Public WithEvents lblduty As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents FraPWM As System.Windows.Forms.GroupBox
    Public WithEvents _btnstate_4 As System.Windows.Forms.Button
    Public WithEvents _Frame6_4 As System.Windows.Forms.GroupBox
    Public WithEvents _btnstate_3 As System.Windows.Forms.Button
    Public WithEvents _Frame6_3 As System.Windows.Forms.GroupBox
    Public WithEvents _btnstate_2 As System.Windows.Forms.Button
    Public WithEvents _Frame6_2 As System.Windows.Forms.GroupBox
    Public WithEvents _btnstate_1 As System.Windows.Forms.Button
    Public WithEvents _Frame6_1 As System.Windows.Forms.GroupBox
    Public WithEvents _btnstate_0 As System.Windows.Forms.Button
    Public WithEvents _Frame6_0 As System.Windows.Forms.GroupBox
    Public WithEvents FraGPState As System.Windows.Forms.GroupBox
    Public WithEvents _OptGPIO_4_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OptGPIO_4_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame5 As System.Windows.Forms.GroupBox
    Public WithEvents _OptGPIO_3_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OptGPIO_3_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame4 As System.Windows.Forms.GroupBox
    Public WithEvents _OptGPIO_2_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OptGPIO_2_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _OptGPIO_1_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OptGPIO_1_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents _OptGPIO_0_1 As System.Windows.Forms.RadioButton
    Public WithEvents _OptGPIO_0_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents FraGPSet As System.Windows.Forms.GroupBox
    Public WithEvents Cboprescaler As System.Windows.Forms.ComboBox
    Public WithEvents cbosamplerate As System.Windows.Forms.ComboBox
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Lblprescaler As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents lblsrate As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents _Label2_4 As System.Windows.Forms.Label
    Public WithEvents _Label2_3 As System.Windows.Forms.Label
    Public WithEvents _Label2_2 As System.Windows.Forms.Label
    Public WithEvents _Label2_1 As System.Windows.Forms.Label
    Public WithEvents _Label2_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents Fra_AD As System.Windows.Forms.GroupBox
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Frame6 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents Label1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents Label2 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents OptGPIO_0 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents OptGPIO_1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents OptGPIO_2 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents OptGPIO_3 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents OptGPIO_4 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents OptPwm As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Public WithEvents btnstate As Microsoft.VisualBasic.Compatibility.VB6.ButtonArray
    Public WithEvents ShapeContainer2 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Public WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents Bt_OnOff As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optTMR0Rise As System.Windows.Forms.RadioButton
    Friend WithEvents optTMR0Falling As System.Windows.Forms.RadioButton
    Friend WithEvents _Lbltype_1 As System.Windows.Forms.Label
    Friend WithEvents _LblType_0 As System.Windows.Forms.Label
    Friend WithEvents _Lbltype_4 As System.Windows.Forms.Label
    Friend WithEvents _Lbltype_3 As System.Windows.Forms.Label
    Friend WithEvents _Lbltype_2 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents sldpwm As System.Windows.Forms.TrackBar
    Public WithEvents Opttmr0stop As System.Windows.Forms.RadioButton
    Public WithEvents Opttmr0start As System.Windows.Forms.RadioButton
    Friend WithEvents Lbltsample As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents RadioButtonArray1 As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AboutToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemoteADToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrReset As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents TmrNotifyIcon As System.Windows.Forms.Timer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(form1))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ShapeContainer2 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Line1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.Line3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Fracounter = New System.Windows.Forms.GroupBox()
        Me.tmrReset = New System.Windows.Forms.Button()
        Me.Opttmr0stop = New System.Windows.Forms.RadioButton()
        Me.Opttmr0start = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.optTMR0Falling = New System.Windows.Forms.RadioButton()
        Me.optTMR0Rise = New System.Windows.Forms.RadioButton()
        Me.Txtcountvalueinit = New System.Windows.Forms.TextBox()
        Me.LblCounter = New System.Windows.Forms.Label()
        Me.Lblcountvalue = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.FraPWM = New System.Windows.Forms.GroupBox()
        Me.sldpwm = New System.Windows.Forms.TrackBar()
        Me._OptPwm_1 = New System.Windows.Forms.RadioButton()
        Me._OptPwm_0 = New System.Windows.Forms.RadioButton()
        Me.lblduty = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.FraGPState = New System.Windows.Forms.GroupBox()
        Me._Frame6_4 = New System.Windows.Forms.GroupBox()
        Me._btnstate_4 = New System.Windows.Forms.Button()
        Me._Frame6_3 = New System.Windows.Forms.GroupBox()
        Me._btnstate_3 = New System.Windows.Forms.Button()
        Me._Frame6_2 = New System.Windows.Forms.GroupBox()
        Me._btnstate_2 = New System.Windows.Forms.Button()
        Me._Frame6_1 = New System.Windows.Forms.GroupBox()
        Me._btnstate_1 = New System.Windows.Forms.Button()
        Me._Frame6_0 = New System.Windows.Forms.GroupBox()
        Me._btnstate_0 = New System.Windows.Forms.Button()
        Me.FraGPSet = New System.Windows.Forms.GroupBox()
        Me.Frame5 = New System.Windows.Forms.GroupBox()
        Me._OptGPIO_4_1 = New System.Windows.Forms.RadioButton()
        Me._OptGPIO_4_0 = New System.Windows.Forms.RadioButton()
        Me.Frame4 = New System.Windows.Forms.GroupBox()
        Me._OptGPIO_3_1 = New System.Windows.Forms.RadioButton()
        Me._OptGPIO_3_0 = New System.Windows.Forms.RadioButton()
        Me.Frame3 = New System.Windows.Forms.GroupBox()
        Me._OptGPIO_2_1 = New System.Windows.Forms.RadioButton()
        Me._OptGPIO_2_0 = New System.Windows.Forms.RadioButton()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me._OptGPIO_1_1 = New System.Windows.Forms.RadioButton()
        Me._OptGPIO_1_0 = New System.Windows.Forms.RadioButton()
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me._OptGPIO_0_1 = New System.Windows.Forms.RadioButton()
        Me._OptGPIO_0_0 = New System.Windows.Forms.RadioButton()
        Me.Fra_AD = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Lbltsample = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me._Lbltype_4 = New System.Windows.Forms.Label()
        Me._Lbltype_3 = New System.Windows.Forms.Label()
        Me._Lbltype_2 = New System.Windows.Forms.Label()
        Me._Lbltype_1 = New System.Windows.Forms.Label()
        Me._LblType_0 = New System.Windows.Forms.Label()
        Me.Bt_OnOff = New System.Windows.Forms.Button()
        Me.Cboprescaler = New System.Windows.Forms.ComboBox()
        Me.cbosamplerate = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Lblprescaler = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblsrate = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me._Label2_4 = New System.Windows.Forms.Label()
        Me._Label2_3 = New System.Windows.Forms.Label()
        Me._Label2_2 = New System.Windows.Forms.Label()
        Me._Label2_1 = New System.Windows.Forms.Label()
        Me._Label2_0 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tmrWms = New System.Windows.Forms.Timer(Me.components)
        Me.Frame6 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(Me.components)
        Me.Label1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Label2 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.OptGPIO_0 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OptGPIO_1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OptGPIO_2 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OptGPIO_3 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OptGPIO_4 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.OptPwm = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.btnstate = New Microsoft.VisualBasic.Compatibility.VB6.ButtonArray(Me.components)
        Me.RadioButtonArray1 = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AboutToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemoteADToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TmrNotifyIcon = New System.Windows.Forms.Timer(Me.components)
        Me.Fracounter.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.FraPWM.SuspendLayout()
        CType(Me.sldpwm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FraGPState.SuspendLayout()
        Me._Frame6_4.SuspendLayout()
        Me._Frame6_3.SuspendLayout()
        Me._Frame6_2.SuspendLayout()
        Me._Frame6_1.SuspendLayout()
        Me._Frame6_0.SuspendLayout()
        Me.FraGPSet.SuspendLayout()
        Me.Frame5.SuspendLayout()
        Me.Frame4.SuspendLayout()
        Me.Frame3.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Fra_AD.SuspendLayout()
        CType(Me.Frame6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptGPIO_0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptGPIO_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptGPIO_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptGPIO_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptGPIO_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptPwm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.btnstate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RadioButtonArray1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ShapeContainer2
        '
        resources.ApplyResources(Me.ShapeContainer2, "ShapeContainer2")
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line1})
        Me.ShapeContainer2.TabStop = False
        '
        'Line1
        '
        resources.ApplyResources(Me.Line1, "Line1")
        Me.Line1.Name = "Line1"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.Line3})
        Me.ShapeContainer1.TabStop = False
        '
        'Line3
        '
        resources.ApplyResources(Me.Line3, "Line3")
        Me.Line3.Name = "Line3"
        '
        'Fracounter
        '
        Me.Fracounter.BackColor = System.Drawing.SystemColors.Control
        Me.Fracounter.Controls.Add(Me.tmrReset)
        Me.Fracounter.Controls.Add(Me.Opttmr0stop)
        Me.Fracounter.Controls.Add(Me.Opttmr0start)
        Me.Fracounter.Controls.Add(Me.Panel1)
        Me.Fracounter.Controls.Add(Me.Txtcountvalueinit)
        Me.Fracounter.Controls.Add(Me.LblCounter)
        Me.Fracounter.Controls.Add(Me.Lblcountvalue)
        Me.Fracounter.Controls.Add(Me.Label5)
        Me.Fracounter.Controls.Add(Me.ShapeContainer1)
        resources.ApplyResources(Me.Fracounter, "Fracounter")
        Me.Fracounter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Fracounter.Name = "Fracounter"
        Me.Fracounter.TabStop = False
        '
        'tmrReset
        '
        resources.ApplyResources(Me.tmrReset, "tmrReset")
        Me.tmrReset.Name = "tmrReset"
        Me.tmrReset.UseVisualStyleBackColor = True
        '
        'Opttmr0stop
        '
        Me.Opttmr0stop.BackColor = System.Drawing.SystemColors.Control
        Me.Opttmr0stop.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Opttmr0stop, "Opttmr0stop")
        Me.Opttmr0stop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opttmr0stop.Name = "Opttmr0stop"
        Me.Opttmr0stop.TabStop = True
        Me.Opttmr0stop.UseVisualStyleBackColor = False
        '
        'Opttmr0start
        '
        Me.Opttmr0start.BackColor = System.Drawing.SystemColors.Control
        Me.Opttmr0start.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Opttmr0start, "Opttmr0start")
        Me.Opttmr0start.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opttmr0start.Name = "Opttmr0start"
        Me.Opttmr0start.TabStop = True
        Me.Opttmr0start.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.optTMR0Falling)
        Me.Panel1.Controls.Add(Me.optTMR0Rise)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label15.Name = "Label15"
        '
        'optTMR0Falling
        '
        resources.ApplyResources(Me.optTMR0Falling, "optTMR0Falling")
        Me.optTMR0Falling.Name = "optTMR0Falling"
        Me.optTMR0Falling.TabStop = True
        Me.optTMR0Falling.UseVisualStyleBackColor = True
        '
        'optTMR0Rise
        '
        resources.ApplyResources(Me.optTMR0Rise, "optTMR0Rise")
        Me.optTMR0Rise.Name = "optTMR0Rise"
        Me.optTMR0Rise.TabStop = True
        Me.optTMR0Rise.UseVisualStyleBackColor = True
        '
        'Txtcountvalueinit
        '
        Me.Txtcountvalueinit.AcceptsReturn = True
        Me.Txtcountvalueinit.BackColor = System.Drawing.SystemColors.Window
        Me.Txtcountvalueinit.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Txtcountvalueinit.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.Txtcountvalueinit, "Txtcountvalueinit")
        Me.Txtcountvalueinit.Name = "Txtcountvalueinit"
        '
        'LblCounter
        '
        Me.LblCounter.BackColor = System.Drawing.SystemColors.Control
        Me.LblCounter.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.LblCounter, "LblCounter")
        Me.LblCounter.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LblCounter.Name = "LblCounter"
        '
        'Lblcountvalue
        '
        resources.ApplyResources(Me.Lblcountvalue, "Lblcountvalue")
        Me.Lblcountvalue.BackColor = System.Drawing.SystemColors.Control
        Me.Lblcountvalue.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lblcountvalue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lblcountvalue.Name = "Lblcountvalue"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Name = "Label5"
        '
        'FraPWM
        '
        Me.FraPWM.BackColor = System.Drawing.SystemColors.Control
        Me.FraPWM.Controls.Add(Me.sldpwm)
        Me.FraPWM.Controls.Add(Me._OptPwm_1)
        Me.FraPWM.Controls.Add(Me._OptPwm_0)
        Me.FraPWM.Controls.Add(Me.lblduty)
        Me.FraPWM.Controls.Add(Me.Label4)
        Me.FraPWM.Controls.Add(Me.Label3)
        Me.FraPWM.Controls.Add(Me.ShapeContainer2)
        resources.ApplyResources(Me.FraPWM, "FraPWM")
        Me.FraPWM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraPWM.Name = "FraPWM"
        Me.FraPWM.TabStop = False
        '
        'sldpwm
        '
        Me.sldpwm.LargeChange = 1
        resources.ApplyResources(Me.sldpwm, "sldpwm")
        Me.sldpwm.Maximum = 100
        Me.sldpwm.Minimum = 0
        Me.sldpwm.Name = "sldpwm"
        Me.sldpwm.TickFrequency = 10
        Me.sldpwm.Value = 1
        '
        '_OptPwm_1
        '
        Me._OptPwm_1.BackColor = System.Drawing.SystemColors.Control
        Me._OptPwm_1.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._OptPwm_1, "_OptPwm_1")
        Me._OptPwm_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptPwm.SetIndex(Me._OptPwm_1, CType(1, Short))
        Me._OptPwm_1.Name = "_OptPwm_1"
        Me._OptPwm_1.TabStop = True
        Me._OptPwm_1.UseVisualStyleBackColor = False
        '
        '_OptPwm_0
        '
        Me._OptPwm_0.BackColor = System.Drawing.SystemColors.Control
        Me._OptPwm_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._OptPwm_0, "_OptPwm_0")
        Me._OptPwm_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptPwm.SetIndex(Me._OptPwm_0, CType(0, Short))
        Me._OptPwm_0.Name = "_OptPwm_0"
        Me._OptPwm_0.TabStop = True
        Me._OptPwm_0.UseVisualStyleBackColor = False
        '
        'lblduty
        '
        resources.ApplyResources(Me.lblduty, "lblduty")
        Me.lblduty.BackColor = System.Drawing.SystemColors.Control
        Me.lblduty.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblduty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblduty.Name = "lblduty"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Name = "Label3"
        '
        'FraGPState
        '
        Me.FraGPState.BackColor = System.Drawing.SystemColors.Control
        Me.FraGPState.Controls.Add(Me._Frame6_4)
        Me.FraGPState.Controls.Add(Me._Frame6_3)
        Me.FraGPState.Controls.Add(Me._Frame6_2)
        Me.FraGPState.Controls.Add(Me._Frame6_1)
        Me.FraGPState.Controls.Add(Me._Frame6_0)
        resources.ApplyResources(Me.FraGPState, "FraGPState")
        Me.FraGPState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraGPState.Name = "FraGPState"
        Me.FraGPState.TabStop = False
        '
        '_Frame6_4
        '
        Me._Frame6_4.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_4.Controls.Add(Me._btnstate_4)
        resources.ApplyResources(Me._Frame6_4, "_Frame6_4")
        Me._Frame6_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.SetIndex(Me._Frame6_4, CType(4, Short))
        Me._Frame6_4.Name = "_Frame6_4"
        Me._Frame6_4.TabStop = False
        '
        '_btnstate_4
        '
        Me._btnstate_4.BackColor = System.Drawing.SystemColors.Control
        Me._btnstate_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._btnstate_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnstate.SetIndex(Me._btnstate_4, CType(4, Short))
        resources.ApplyResources(Me._btnstate_4, "_btnstate_4")
        Me._btnstate_4.Name = "_btnstate_4"
        Me._btnstate_4.UseVisualStyleBackColor = False
        '
        '_Frame6_3
        '
        Me._Frame6_3.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_3.Controls.Add(Me._btnstate_3)
        resources.ApplyResources(Me._Frame6_3, "_Frame6_3")
        Me._Frame6_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.SetIndex(Me._Frame6_3, CType(3, Short))
        Me._Frame6_3.Name = "_Frame6_3"
        Me._Frame6_3.TabStop = False
        '
        '_btnstate_3
        '
        Me._btnstate_3.BackColor = System.Drawing.SystemColors.Control
        Me._btnstate_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._btnstate_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnstate.SetIndex(Me._btnstate_3, CType(3, Short))
        resources.ApplyResources(Me._btnstate_3, "_btnstate_3")
        Me._btnstate_3.Name = "_btnstate_3"
        Me._btnstate_3.UseVisualStyleBackColor = False
        '
        '_Frame6_2
        '
        Me._Frame6_2.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_2.Controls.Add(Me._btnstate_2)
        resources.ApplyResources(Me._Frame6_2, "_Frame6_2")
        Me._Frame6_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.SetIndex(Me._Frame6_2, CType(2, Short))
        Me._Frame6_2.Name = "_Frame6_2"
        Me._Frame6_2.TabStop = False
        '
        '_btnstate_2
        '
        Me._btnstate_2.BackColor = System.Drawing.SystemColors.Control
        Me._btnstate_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._btnstate_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnstate.SetIndex(Me._btnstate_2, CType(2, Short))
        resources.ApplyResources(Me._btnstate_2, "_btnstate_2")
        Me._btnstate_2.Name = "_btnstate_2"
        Me._btnstate_2.UseVisualStyleBackColor = False
        '
        '_Frame6_1
        '
        Me._Frame6_1.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_1.Controls.Add(Me._btnstate_1)
        resources.ApplyResources(Me._Frame6_1, "_Frame6_1")
        Me._Frame6_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.SetIndex(Me._Frame6_1, CType(1, Short))
        Me._Frame6_1.Name = "_Frame6_1"
        Me._Frame6_1.TabStop = False
        '
        '_btnstate_1
        '
        Me._btnstate_1.BackColor = System.Drawing.SystemColors.Control
        Me._btnstate_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._btnstate_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnstate.SetIndex(Me._btnstate_1, CType(1, Short))
        resources.ApplyResources(Me._btnstate_1, "_btnstate_1")
        Me._btnstate_1.Name = "_btnstate_1"
        Me._btnstate_1.UseVisualStyleBackColor = False
        '
        '_Frame6_0
        '
        Me._Frame6_0.BackColor = System.Drawing.SystemColors.Control
        Me._Frame6_0.Controls.Add(Me._btnstate_0)
        resources.ApplyResources(Me._Frame6_0, "_Frame6_0")
        Me._Frame6_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame6.SetIndex(Me._Frame6_0, CType(0, Short))
        Me._Frame6_0.Name = "_Frame6_0"
        Me._Frame6_0.TabStop = False
        '
        '_btnstate_0
        '
        Me._btnstate_0.BackColor = System.Drawing.SystemColors.Control
        Me._btnstate_0.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me._btnstate_0, "_btnstate_0")
        Me._btnstate_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnstate.SetIndex(Me._btnstate_0, CType(0, Short))
        Me._btnstate_0.Name = "_btnstate_0"
        Me._btnstate_0.UseVisualStyleBackColor = False
        '
        'FraGPSet
        '
        Me.FraGPSet.BackColor = System.Drawing.SystemColors.Control
        Me.FraGPSet.Controls.Add(Me.Frame5)
        Me.FraGPSet.Controls.Add(Me.Frame4)
        Me.FraGPSet.Controls.Add(Me.Frame3)
        Me.FraGPSet.Controls.Add(Me.Frame2)
        Me.FraGPSet.Controls.Add(Me.Frame1)
        resources.ApplyResources(Me.FraGPSet, "FraGPSet")
        Me.FraGPSet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.FraGPSet.Name = "FraGPSet"
        Me.FraGPSet.TabStop = False
        '
        'Frame5
        '
        Me.Frame5.BackColor = System.Drawing.SystemColors.Control
        Me.Frame5.Controls.Add(Me._OptGPIO_4_1)
        Me.Frame5.Controls.Add(Me._OptGPIO_4_0)
        resources.ApplyResources(Me.Frame5, "Frame5")
        Me.Frame5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame5.Name = "Frame5"
        Me.Frame5.TabStop = False
        '
        '_OptGPIO_4_1
        '
        Me._OptGPIO_4_1.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_4_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_4_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_4.SetIndex(Me._OptGPIO_4_1, CType(1, Short))
        resources.ApplyResources(Me._OptGPIO_4_1, "_OptGPIO_4_1")
        Me._OptGPIO_4_1.Name = "_OptGPIO_4_1"
        Me._OptGPIO_4_1.TabStop = True
        Me._OptGPIO_4_1.UseVisualStyleBackColor = False
        '
        '_OptGPIO_4_0
        '
        Me._OptGPIO_4_0.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_4_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_4_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_4.SetIndex(Me._OptGPIO_4_0, CType(0, Short))
        resources.ApplyResources(Me._OptGPIO_4_0, "_OptGPIO_4_0")
        Me._OptGPIO_4_0.Name = "_OptGPIO_4_0"
        Me._OptGPIO_4_0.TabStop = True
        Me._OptGPIO_4_0.UseVisualStyleBackColor = False
        '
        'Frame4
        '
        Me.Frame4.BackColor = System.Drawing.SystemColors.Control
        Me.Frame4.Controls.Add(Me._OptGPIO_3_1)
        Me.Frame4.Controls.Add(Me._OptGPIO_3_0)
        resources.ApplyResources(Me.Frame4, "Frame4")
        Me.Frame4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame4.Name = "Frame4"
        Me.Frame4.TabStop = False
        '
        '_OptGPIO_3_1
        '
        Me._OptGPIO_3_1.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_3_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_3.SetIndex(Me._OptGPIO_3_1, CType(1, Short))
        resources.ApplyResources(Me._OptGPIO_3_1, "_OptGPIO_3_1")
        Me._OptGPIO_3_1.Name = "_OptGPIO_3_1"
        Me._OptGPIO_3_1.TabStop = True
        Me._OptGPIO_3_1.UseVisualStyleBackColor = False
        '
        '_OptGPIO_3_0
        '
        Me._OptGPIO_3_0.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_3_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_3.SetIndex(Me._OptGPIO_3_0, CType(0, Short))
        resources.ApplyResources(Me._OptGPIO_3_0, "_OptGPIO_3_0")
        Me._OptGPIO_3_0.Name = "_OptGPIO_3_0"
        Me._OptGPIO_3_0.TabStop = True
        Me._OptGPIO_3_0.UseVisualStyleBackColor = False
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me._OptGPIO_2_1)
        Me.Frame3.Controls.Add(Me._OptGPIO_2_0)
        resources.ApplyResources(Me.Frame3, "Frame3")
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Name = "Frame3"
        Me.Frame3.TabStop = False
        '
        '_OptGPIO_2_1
        '
        Me._OptGPIO_2_1.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_2.SetIndex(Me._OptGPIO_2_1, CType(1, Short))
        resources.ApplyResources(Me._OptGPIO_2_1, "_OptGPIO_2_1")
        Me._OptGPIO_2_1.Name = "_OptGPIO_2_1"
        Me._OptGPIO_2_1.TabStop = True
        Me._OptGPIO_2_1.UseVisualStyleBackColor = False
        '
        '_OptGPIO_2_0
        '
        Me._OptGPIO_2_0.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_2.SetIndex(Me._OptGPIO_2_0, CType(0, Short))
        resources.ApplyResources(Me._OptGPIO_2_0, "_OptGPIO_2_0")
        Me._OptGPIO_2_0.Name = "_OptGPIO_2_0"
        Me._OptGPIO_2_0.TabStop = True
        Me._OptGPIO_2_0.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me._OptGPIO_1_1)
        Me.Frame2.Controls.Add(Me._OptGPIO_1_0)
        resources.ApplyResources(Me.Frame2, "Frame2")
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Name = "Frame2"
        Me.Frame2.TabStop = False
        '
        '_OptGPIO_1_1
        '
        Me._OptGPIO_1_1.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_1.SetIndex(Me._OptGPIO_1_1, CType(1, Short))
        resources.ApplyResources(Me._OptGPIO_1_1, "_OptGPIO_1_1")
        Me._OptGPIO_1_1.Name = "_OptGPIO_1_1"
        Me._OptGPIO_1_1.TabStop = True
        Me._OptGPIO_1_1.UseVisualStyleBackColor = False
        '
        '_OptGPIO_1_0
        '
        Me._OptGPIO_1_0.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_1.SetIndex(Me._OptGPIO_1_0, CType(0, Short))
        resources.ApplyResources(Me._OptGPIO_1_0, "_OptGPIO_1_0")
        Me._OptGPIO_1_0.Name = "_OptGPIO_1_0"
        Me._OptGPIO_1_0.TabStop = True
        Me._OptGPIO_1_0.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._OptGPIO_0_1)
        Me.Frame1.Controls.Add(Me._OptGPIO_0_0)
        resources.ApplyResources(Me.Frame1, "Frame1")
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Name = "Frame1"
        Me.Frame1.TabStop = False
        '
        '_OptGPIO_0_1
        '
        Me._OptGPIO_0_1.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_0_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_0_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_0.SetIndex(Me._OptGPIO_0_1, CType(1, Short))
        resources.ApplyResources(Me._OptGPIO_0_1, "_OptGPIO_0_1")
        Me._OptGPIO_0_1.Name = "_OptGPIO_0_1"
        Me._OptGPIO_0_1.TabStop = True
        Me._OptGPIO_0_1.UseVisualStyleBackColor = False
        '
        '_OptGPIO_0_0
        '
        Me._OptGPIO_0_0.BackColor = System.Drawing.SystemColors.Control
        Me._OptGPIO_0_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._OptGPIO_0_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OptGPIO_0.SetIndex(Me._OptGPIO_0_0, CType(0, Short))
        resources.ApplyResources(Me._OptGPIO_0_0, "_OptGPIO_0_0")
        Me._OptGPIO_0_0.Name = "_OptGPIO_0_0"
        Me._OptGPIO_0_0.TabStop = True
        Me._OptGPIO_0_0.UseVisualStyleBackColor = False
        '
        'Fra_AD
        '
        Me.Fra_AD.BackColor = System.Drawing.SystemColors.Control
        Me.Fra_AD.Controls.Add(Me.Label17)
        Me.Fra_AD.Controls.Add(Me.Label16)
        Me.Fra_AD.Controls.Add(Me.Lbltsample)
        Me.Fra_AD.Controls.Add(Me.Label9)
        Me.Fra_AD.Controls.Add(Me._Lbltype_4)
        Me.Fra_AD.Controls.Add(Me._Lbltype_3)
        Me.Fra_AD.Controls.Add(Me._Lbltype_2)
        Me.Fra_AD.Controls.Add(Me._Lbltype_1)
        Me.Fra_AD.Controls.Add(Me._LblType_0)
        Me.Fra_AD.Controls.Add(Me.Bt_OnOff)
        Me.Fra_AD.Controls.Add(Me.Cboprescaler)
        Me.Fra_AD.Controls.Add(Me.cbosamplerate)
        Me.Fra_AD.Controls.Add(Me.Label13)
        Me.Fra_AD.Controls.Add(Me.Label12)
        Me.Fra_AD.Controls.Add(Me.Label11)
        Me.Fra_AD.Controls.Add(Me.Lblprescaler)
        Me.Fra_AD.Controls.Add(Me.Label8)
        Me.Fra_AD.Controls.Add(Me.lblsrate)
        Me.Fra_AD.Controls.Add(Me.Label6)
        Me.Fra_AD.Controls.Add(Me._Label2_4)
        Me.Fra_AD.Controls.Add(Me._Label2_3)
        Me.Fra_AD.Controls.Add(Me._Label2_2)
        Me.Fra_AD.Controls.Add(Me._Label2_1)
        Me.Fra_AD.Controls.Add(Me._Label2_0)
        Me.Fra_AD.Controls.Add(Me._Label1_4)
        Me.Fra_AD.Controls.Add(Me._Label1_3)
        Me.Fra_AD.Controls.Add(Me._Label1_2)
        Me.Fra_AD.Controls.Add(Me._Label1_1)
        Me.Fra_AD.Controls.Add(Me._Label1_0)
        Me.Fra_AD.ForeColor = System.Drawing.SystemColors.ControlText
        resources.ApplyResources(Me.Fra_AD, "Fra_AD")
        Me.Fra_AD.Name = "Fra_AD"
        Me.Fra_AD.TabStop = False
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.Name = "Label17"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.Name = "Label16"
        '
        'Lbltsample
        '
        resources.ApplyResources(Me.Lbltsample, "Lbltsample")
        Me.Lbltsample.Name = "Lbltsample"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        '
        '_Lbltype_4
        '
        resources.ApplyResources(Me._Lbltype_4, "_Lbltype_4")
        Me._Lbltype_4.Name = "_Lbltype_4"
        '
        '_Lbltype_3
        '
        resources.ApplyResources(Me._Lbltype_3, "_Lbltype_3")
        Me._Lbltype_3.Name = "_Lbltype_3"
        '
        '_Lbltype_2
        '
        resources.ApplyResources(Me._Lbltype_2, "_Lbltype_2")
        Me._Lbltype_2.Name = "_Lbltype_2"
        '
        '_Lbltype_1
        '
        resources.ApplyResources(Me._Lbltype_1, "_Lbltype_1")
        Me._Lbltype_1.Name = "_Lbltype_1"
        '
        '_LblType_0
        '
        resources.ApplyResources(Me._LblType_0, "_LblType_0")
        Me._LblType_0.Name = "_LblType_0"
        '
        'Bt_OnOff
        '
        resources.ApplyResources(Me.Bt_OnOff, "Bt_OnOff")
        Me.Bt_OnOff.Name = "Bt_OnOff"
        Me.Bt_OnOff.Tag = "Off"
        Me.Bt_OnOff.UseVisualStyleBackColor = True
        '
        'Cboprescaler
        '
        Me.Cboprescaler.BackColor = System.Drawing.SystemColors.Window
        Me.Cboprescaler.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cboprescaler.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Cboprescaler.Items.AddRange(New Object() {resources.GetString("Cboprescaler.Items"), resources.GetString("Cboprescaler.Items1"), resources.GetString("Cboprescaler.Items2"), resources.GetString("Cboprescaler.Items3")})
        resources.ApplyResources(Me.Cboprescaler, "Cboprescaler")
        Me.Cboprescaler.Name = "Cboprescaler"
        '
        'cbosamplerate
        '
        Me.cbosamplerate.BackColor = System.Drawing.SystemColors.Window
        Me.cbosamplerate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cbosamplerate.ForeColor = System.Drawing.SystemColors.WindowText
        resources.ApplyResources(Me.cbosamplerate, "cbosamplerate")
        Me.cbosamplerate.Name = "cbosamplerate"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Name = "Label13"
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Name = "Label12"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Name = "Label11"
        '
        'Lblprescaler
        '
        resources.ApplyResources(Me.Lblprescaler, "Lblprescaler")
        Me.Lblprescaler.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.Lblprescaler.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lblprescaler.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Lblprescaler.Name = "Lblprescaler"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Name = "Label8"
        '
        'lblsrate
        '
        resources.ApplyResources(Me.lblsrate, "lblsrate")
        Me.lblsrate.BackColor = System.Drawing.SystemColors.Control
        Me.lblsrate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblsrate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblsrate.Name = "lblsrate"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Name = "Label6"
        '
        '_Label2_4
        '
        resources.ApplyResources(Me._Label2_4, "_Label2_4")
        Me._Label2_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_4, CType(4, Short))
        Me._Label2_4.Name = "_Label2_4"
        '
        '_Label2_3
        '
        resources.ApplyResources(Me._Label2_3, "_Label2_3")
        Me._Label2_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_3, CType(3, Short))
        Me._Label2_3.Name = "_Label2_3"
        '
        '_Label2_2
        '
        resources.ApplyResources(Me._Label2_2, "_Label2_2")
        Me._Label2_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_2, CType(2, Short))
        Me._Label2_2.Name = "_Label2_2"
        '
        '_Label2_1
        '
        resources.ApplyResources(Me._Label2_1, "_Label2_1")
        Me._Label2_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_1, CType(1, Short))
        Me._Label2_1.Name = "_Label2_1"
        '
        '_Label2_0
        '
        resources.ApplyResources(Me._Label2_0, "_Label2_0")
        Me._Label2_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label2_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label2_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.SetIndex(Me._Label2_0, CType(0, Short))
        Me._Label2_0.Name = "_Label2_0"
        '
        '_Label1_4
        '
        resources.ApplyResources(Me._Label1_4, "_Label1_4")
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.SetIndex(Me._Label1_4, CType(4, Short))
        Me._Label1_4.Name = "_Label1_4"
        '
        '_Label1_3
        '
        resources.ApplyResources(Me._Label1_3, "_Label1_3")
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.SetIndex(Me._Label1_3, CType(3, Short))
        Me._Label1_3.Name = "_Label1_3"
        '
        '_Label1_2
        '
        resources.ApplyResources(Me._Label1_2, "_Label1_2")
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.SetIndex(Me._Label1_2, CType(2, Short))
        Me._Label1_2.Name = "_Label1_2"
        '
        '_Label1_1
        '
        resources.ApplyResources(Me._Label1_1, "_Label1_1")
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.SetIndex(Me._Label1_1, CType(1, Short))
        Me._Label1_1.Name = "_Label1_1"
        '
        '_Label1_0
        '
        resources.ApplyResources(Me._Label1_0, "_Label1_0")
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label1.SetIndex(Me._Label1_0, CType(0, Short))
        Me._Label1_0.Name = "_Label1_0"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Name = "Label14"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Name = "Label10"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Name = "Label7"
        '
        'tmrWms
        '
        Me.tmrWms.Interval = 50
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem1, Me.SettingsToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'AboutToolStripMenuItem1
        '
        Me.AboutToolStripMenuItem1.Name = "AboutToolStripMenuItem1"
        resources.ApplyResources(Me.AboutToolStripMenuItem1, "AboutToolStripMenuItem1")
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemoteADToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        resources.ApplyResources(Me.SettingsToolStripMenuItem, "SettingsToolStripMenuItem")
        '
        'RemoteADToolStripMenuItem
        '
        Me.RemoteADToolStripMenuItem.Name = "RemoteADToolStripMenuItem"
        resources.ApplyResources(Me.RemoteADToolStripMenuItem, "RemoteADToolStripMenuItem")
        '
        'NotifyIcon1
        '
        resources.ApplyResources(Me.NotifyIcon1, "NotifyIcon1")
        '
        'TmrNotifyIcon
        '
        Me.TmrNotifyIcon.Interval = 30000
        '
        'form1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Fracounter)
        Me.Controls.Add(Me.FraPWM)
        Me.Controls.Add(Me.FraGPState)
        Me.Controls.Add(Me.FraGPSet)
        Me.Controls.Add(Me.Fra_AD)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "form1"
        Me.Opacity = 0.99R
        Me.Fracounter.ResumeLayout(False)
        Me.Fracounter.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.FraPWM.ResumeLayout(False)
        Me.FraPWM.PerformLayout()
        CType(Me.sldpwm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FraGPState.ResumeLayout(False)
        Me._Frame6_4.ResumeLayout(False)
        Me._Frame6_3.ResumeLayout(False)
        Me._Frame6_2.ResumeLayout(False)
        Me._Frame6_1.ResumeLayout(False)
        Me._Frame6_0.ResumeLayout(False)
        Me.FraGPSet.ResumeLayout(False)
        Me.Frame5.ResumeLayout(False)
        Me.Frame4.ResumeLayout(False)
        Me.Frame3.ResumeLayout(False)
        Me.Frame2.ResumeLayout(False)
        Me.Frame1.ResumeLayout(False)
        Me.Fra_AD.ResumeLayout(False)
        Me.Fra_AD.PerformLayout()
        CType(Me.Frame6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptGPIO_0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptGPIO_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptGPIO_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptGPIO_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptGPIO_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptPwm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.btnstate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RadioButtonArray1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
