<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
		Me.GroupBox1 = New System.Windows.Forms.GroupBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.lblbit = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.txtmultiplier4 = New System.Windows.Forms.TextBox
		Me.txtmultiplier3 = New System.Windows.Forms.TextBox
		Me.txtmultiplier2 = New System.Windows.Forms.TextBox
		Me.txtmultiplier1 = New System.Windows.Forms.TextBox
		Me.txtmultiplier0 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtadres4 = New System.Windows.Forms.TextBox
		Me.txtadres3 = New System.Windows.Forms.TextBox
		Me.txtadres2 = New System.Windows.Forms.TextBox
		Me.txtadres1 = New System.Windows.Forms.TextBox
		Me.txtadres0 = New System.Windows.Forms.TextBox
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.txttype5 = New System.Windows.Forms.TextBox
		Me.txttype4 = New System.Windows.Forms.TextBox
		Me.txttype3 = New System.Windows.Forms.TextBox
		Me.txttype2 = New System.Windows.Forms.TextBox
		Me.txttype1 = New System.Windows.Forms.TextBox
		Me.txtmask5 = New System.Windows.Forms.TextBox
		Me.txtmask4 = New System.Windows.Forms.TextBox
		Me.txtmask3 = New System.Windows.Forms.TextBox
		Me.txtmask2 = New System.Windows.Forms.TextBox
		Me.TxtMask1 = New System.Windows.Forms.TextBox
		Me.btnApply = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.GroupBox2 = New System.Windows.Forms.GroupBox
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.txtadrestable = New System.Windows.Forms.TextBox
		Me.txtvref = New System.Windows.Forms.TextBox
		Me.GroupBox1.SuspendLayout()
		Me.GroupBox2.SuspendLayout()
		Me.SuspendLayout()
		'
		'GroupBox1
		'
		Me.GroupBox1.Controls.Add(Me.Label8)
		Me.GroupBox1.Controls.Add(Me.Label7)
		Me.GroupBox1.Controls.Add(Me.Label6)
		Me.GroupBox1.Controls.Add(Me.Label5)
		Me.GroupBox1.Controls.Add(Me.lblbit)
		Me.GroupBox1.Controls.Add(Me.Label4)
		Me.GroupBox1.Controls.Add(Me.txtmultiplier4)
		Me.GroupBox1.Controls.Add(Me.txtmultiplier3)
		Me.GroupBox1.Controls.Add(Me.txtmultiplier2)
		Me.GroupBox1.Controls.Add(Me.txtmultiplier1)
		Me.GroupBox1.Controls.Add(Me.txtmultiplier0)
		Me.GroupBox1.Controls.Add(Me.Label3)
		Me.GroupBox1.Controls.Add(Me.txtadres4)
		Me.GroupBox1.Controls.Add(Me.txtadres3)
		Me.GroupBox1.Controls.Add(Me.txtadres2)
		Me.GroupBox1.Controls.Add(Me.txtadres1)
		Me.GroupBox1.Controls.Add(Me.txtadres0)
		Me.GroupBox1.Controls.Add(Me.Label2)
		Me.GroupBox1.Controls.Add(Me.Label1)
		Me.GroupBox1.Controls.Add(Me.txttype5)
		Me.GroupBox1.Controls.Add(Me.txttype4)
		Me.GroupBox1.Controls.Add(Me.txttype3)
		Me.GroupBox1.Controls.Add(Me.txttype2)
		Me.GroupBox1.Controls.Add(Me.txttype1)
		Me.GroupBox1.Controls.Add(Me.txtmask5)
		Me.GroupBox1.Controls.Add(Me.txtmask4)
		Me.GroupBox1.Controls.Add(Me.txtmask3)
		Me.GroupBox1.Controls.Add(Me.txtmask2)
		Me.GroupBox1.Controls.Add(Me.TxtMask1)
		Me.GroupBox1.Location = New System.Drawing.Point(138, 12)
		Me.GroupBox1.Name = "GroupBox1"
		Me.GroupBox1.Size = New System.Drawing.Size(376, 193)
		Me.GroupBox1.TabIndex = 0
		Me.GroupBox1.TabStop = False
		Me.GroupBox1.Text = "Channels parameters"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(268, 161)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(18, 13)
		Me.Label8.TabIndex = 29
		Me.Label8.Text = "bit"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(268, 135)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(18, 13)
		Me.Label7.TabIndex = 28
		Me.Label7.Text = "bit"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(268, 109)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(18, 13)
		Me.Label6.TabIndex = 27
		Me.Label6.Text = "bit"
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(268, 83)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(18, 13)
		Me.Label5.TabIndex = 26
		Me.Label5.Text = "bit"
		'
		'lblbit
		'
		Me.lblbit.AutoSize = True
		Me.lblbit.Location = New System.Drawing.Point(267, 57)
		Me.lblbit.Name = "lblbit"
		Me.lblbit.Size = New System.Drawing.Size(18, 13)
		Me.lblbit.TabIndex = 25
		Me.lblbit.Text = "bit"
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(300, 37)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(48, 13)
		Me.Label4.TabIndex = 24
		Me.Label4.Text = "Multiplier"
		'
		'txtmultiplier4
		'
		Me.txtmultiplier4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmultiplier4.Location = New System.Drawing.Point(302, 157)
		Me.txtmultiplier4.Name = "txtmultiplier4"
		Me.txtmultiplier4.Size = New System.Drawing.Size(42, 20)
		Me.txtmultiplier4.TabIndex = 23
		Me.txtmultiplier4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtmultiplier3
		'
		Me.txtmultiplier3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmultiplier3.Location = New System.Drawing.Point(302, 131)
		Me.txtmultiplier3.Name = "txtmultiplier3"
		Me.txtmultiplier3.Size = New System.Drawing.Size(42, 20)
		Me.txtmultiplier3.TabIndex = 22
		Me.txtmultiplier3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtmultiplier2
		'
		Me.txtmultiplier2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmultiplier2.Location = New System.Drawing.Point(302, 105)
		Me.txtmultiplier2.Name = "txtmultiplier2"
		Me.txtmultiplier2.Size = New System.Drawing.Size(42, 20)
		Me.txtmultiplier2.TabIndex = 21
		Me.txtmultiplier2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtmultiplier1
		'
		Me.txtmultiplier1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmultiplier1.Location = New System.Drawing.Point(302, 79)
		Me.txtmultiplier1.Name = "txtmultiplier1"
		Me.txtmultiplier1.Size = New System.Drawing.Size(42, 20)
		Me.txtmultiplier1.TabIndex = 20
		Me.txtmultiplier1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtmultiplier0
		'
		Me.txtmultiplier0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmultiplier0.Location = New System.Drawing.Point(302, 53)
		Me.txtmultiplier0.Name = "txtmultiplier0"
		Me.txtmultiplier0.Size = New System.Drawing.Size(42, 20)
		Me.txtmultiplier0.TabIndex = 19
		Me.txtmultiplier0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(221, 37)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(57, 13)
		Me.Label3.TabIndex = 18
		Me.Label3.Text = "Resolution"
		'
		'txtadres4
		'
		Me.txtadres4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtadres4.Location = New System.Drawing.Point(224, 157)
		Me.txtadres4.Name = "txtadres4"
		Me.txtadres4.Size = New System.Drawing.Size(42, 20)
		Me.txtadres4.TabIndex = 16
		'
		'txtadres3
		'
		Me.txtadres3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtadres3.Location = New System.Drawing.Point(224, 131)
		Me.txtadres3.Name = "txtadres3"
		Me.txtadres3.Size = New System.Drawing.Size(42, 20)
		Me.txtadres3.TabIndex = 13
		'
		'txtadres2
		'
		Me.txtadres2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtadres2.Location = New System.Drawing.Point(224, 105)
		Me.txtadres2.Name = "txtadres2"
		Me.txtadres2.Size = New System.Drawing.Size(42, 20)
		Me.txtadres2.TabIndex = 9
		'
		'txtadres1
		'
		Me.txtadres1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtadres1.Location = New System.Drawing.Point(224, 79)
		Me.txtadres1.Name = "txtadres1"
		Me.txtadres1.Size = New System.Drawing.Size(42, 20)
		Me.txtadres1.TabIndex = 6
		'
		'txtadres0
		'
		Me.txtadres0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtadres0.Location = New System.Drawing.Point(224, 53)
		Me.txtadres0.Name = "txtadres0"
		Me.txtadres0.Size = New System.Drawing.Size(42, 20)
		Me.txtadres0.TabIndex = 3
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(124, 37)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(60, 13)
		Me.Label2.TabIndex = 11
		Me.Label2.Text = "Description"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(33, 37)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(74, 13)
		Me.Label1.TabIndex = 10
		Me.Label1.Text = "Mask of value"
		'
		'txttype5
		'
		Me.txttype5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txttype5.Location = New System.Drawing.Point(127, 157)
		Me.txttype5.Name = "txttype5"
		Me.txttype5.Size = New System.Drawing.Size(77, 20)
		Me.txttype5.TabIndex = 15
		'
		'txttype4
		'
		Me.txttype4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txttype4.Location = New System.Drawing.Point(127, 131)
		Me.txttype4.Name = "txttype4"
		Me.txttype4.Size = New System.Drawing.Size(77, 20)
		Me.txttype4.TabIndex = 11
		'
		'txttype3
		'
		Me.txttype3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txttype3.Location = New System.Drawing.Point(127, 105)
		Me.txttype3.Name = "txttype3"
		Me.txttype3.Size = New System.Drawing.Size(77, 20)
		Me.txttype3.TabIndex = 8
		'
		'txttype2
		'
		Me.txttype2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txttype2.Location = New System.Drawing.Point(127, 79)
		Me.txttype2.Name = "txttype2"
		Me.txttype2.Size = New System.Drawing.Size(77, 20)
		Me.txttype2.TabIndex = 5
		'
		'txttype1
		'
		Me.txttype1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txttype1.Location = New System.Drawing.Point(127, 53)
		Me.txttype1.Name = "txttype1"
		Me.txttype1.Size = New System.Drawing.Size(77, 20)
		Me.txttype1.TabIndex = 2
		'
		'txtmask5
		'
		Me.txtmask5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmask5.Location = New System.Drawing.Point(36, 157)
		Me.txtmask5.Name = "txtmask5"
		Me.txtmask5.Size = New System.Drawing.Size(71, 20)
		Me.txtmask5.TabIndex = 14
		'
		'txtmask4
		'
		Me.txtmask4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmask4.Location = New System.Drawing.Point(36, 131)
		Me.txtmask4.Name = "txtmask4"
		Me.txtmask4.Size = New System.Drawing.Size(71, 20)
		Me.txtmask4.TabIndex = 10
		'
		'txtmask3
		'
		Me.txtmask3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmask3.Location = New System.Drawing.Point(36, 105)
		Me.txtmask3.Name = "txtmask3"
		Me.txtmask3.Size = New System.Drawing.Size(71, 20)
		Me.txtmask3.TabIndex = 7
		'
		'txtmask2
		'
		Me.txtmask2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtmask2.Location = New System.Drawing.Point(36, 79)
		Me.txtmask2.Name = "txtmask2"
		Me.txtmask2.Size = New System.Drawing.Size(71, 20)
		Me.txtmask2.TabIndex = 4
		'
		'TxtMask1
		'
		Me.TxtMask1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TxtMask1.Location = New System.Drawing.Point(36, 53)
		Me.TxtMask1.Name = "TxtMask1"
		Me.TxtMask1.Size = New System.Drawing.Size(71, 20)
		Me.TxtMask1.TabIndex = 1
		'
		'btnApply
		'
		Me.btnApply.Location = New System.Drawing.Point(174, 212)
		Me.btnApply.Name = "btnApply"
		Me.btnApply.Size = New System.Drawing.Size(69, 22)
		Me.btnApply.TabIndex = 12
		Me.btnApply.Text = "&Applay"
		Me.btnApply.UseVisualStyleBackColor = True
		'
		'btnCancel
		'
		Me.btnCancel.Location = New System.Drawing.Point(372, 211)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(66, 23)
		Me.btnCancel.TabIndex = 0
		Me.btnCancel.Text = "&Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'GroupBox2
		'
		Me.GroupBox2.Controls.Add(Me.Label12)
		Me.GroupBox2.Controls.Add(Me.Label11)
		Me.GroupBox2.Controls.Add(Me.Label10)
		Me.GroupBox2.Controls.Add(Me.Label9)
		Me.GroupBox2.Controls.Add(Me.txtadrestable)
		Me.GroupBox2.Controls.Add(Me.txtvref)
		Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
		Me.GroupBox2.Name = "GroupBox2"
		Me.GroupBox2.Size = New System.Drawing.Size(120, 192)
		Me.GroupBox2.TabIndex = 30
		Me.GroupBox2.TabStop = False
		Me.GroupBox2.Text = "Global Parameters"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Location = New System.Drawing.Point(72, 157)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(18, 13)
		Me.Label12.TabIndex = 5
		Me.Label12.Text = "bit"
		'
		'Label11
		'
		Me.Label11.AutoSize = True
		Me.Label11.Location = New System.Drawing.Point(72, 57)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(14, 13)
		Me.Label11.TabIndex = 4
		Me.Label11.Text = "V"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(5, 137)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(68, 13)
		Me.Label10.TabIndex = 3
		Me.Label10.Text = "Src A/D Res"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(5, 38)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(54, 13)
		Me.Label9.TabIndex = 2
		Me.Label9.Text = "Src-VREF"
		'
		'txtadrestable
		'
		Me.txtadrestable.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtadrestable.Location = New System.Drawing.Point(6, 153)
		Me.txtadrestable.Name = "txtadrestable"
		Me.txtadrestable.Size = New System.Drawing.Size(64, 20)
		Me.txtadrestable.TabIndex = 18
		Me.txtadrestable.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'txtvref
		'
		Me.txtvref.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtvref.Location = New System.Drawing.Point(6, 54)
		Me.txtvref.Name = "txtvref"
		Me.txtvref.Size = New System.Drawing.Size(64, 20)
		Me.txtvref.TabIndex = 17
		Me.txtvref.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		'
		'Form2
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(579, 248)
		Me.Controls.Add(Me.GroupBox2)
		Me.Controls.Add(Me.GroupBox1)
		Me.Controls.Add(Me.btnApply)
		Me.Controls.Add(Me.btnCancel)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Name = "Form2"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Form2"
		Me.GroupBox1.ResumeLayout(False)
		Me.GroupBox1.PerformLayout()
		Me.GroupBox2.ResumeLayout(False)
		Me.GroupBox2.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
	Friend WithEvents txtmask5 As System.Windows.Forms.TextBox
	Friend WithEvents txtmask4 As System.Windows.Forms.TextBox
	Friend WithEvents txtmask3 As System.Windows.Forms.TextBox
	Friend WithEvents txtmask2 As System.Windows.Forms.TextBox
	Friend WithEvents TxtMask1 As System.Windows.Forms.TextBox
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txttype5 As System.Windows.Forms.TextBox
	Friend WithEvents txttype4 As System.Windows.Forms.TextBox
	Friend WithEvents txttype3 As System.Windows.Forms.TextBox
	Friend WithEvents txttype2 As System.Windows.Forms.TextBox
	Friend WithEvents txttype1 As System.Windows.Forms.TextBox
	Friend WithEvents btnCancel As System.Windows.Forms.Button
	Friend WithEvents btnApply As System.Windows.Forms.Button
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtmultiplier4 As System.Windows.Forms.TextBox
	Friend WithEvents txtmultiplier3 As System.Windows.Forms.TextBox
	Friend WithEvents txtmultiplier2 As System.Windows.Forms.TextBox
	Friend WithEvents txtmultiplier1 As System.Windows.Forms.TextBox
	Friend WithEvents txtmultiplier0 As System.Windows.Forms.TextBox
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtadres4 As System.Windows.Forms.TextBox
	Friend WithEvents txtadres3 As System.Windows.Forms.TextBox
	Friend WithEvents txtadres2 As System.Windows.Forms.TextBox
	Friend WithEvents txtadres1 As System.Windows.Forms.TextBox
	Friend WithEvents txtadres0 As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents lblbit As System.Windows.Forms.Label
	Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents txtadrestable As System.Windows.Forms.TextBox
	Friend WithEvents txtvref As System.Windows.Forms.TextBox
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
