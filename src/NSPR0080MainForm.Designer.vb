<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class NSPR0080MainForm
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは、Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not Me.vbIsDisposed Then
				Form_Terminate_Renamed()
				Me.vbIsDisposed = True
			End If
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents opt_cd_grade3 As System.Windows.Forms.RadioButton
	Public WithEvents opt_cd_grade2 As System.Windows.Forms.RadioButton
	Public WithEvents opt_cd_grade1 As System.Windows.Forms.RadioButton
	Public WithEvents opt_cd_gradeall As System.Windows.Forms.RadioButton
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents txt_cd_wpto_hidden As System.Windows.Forms.TextBox
	Public WithEvents txt_cd_wpfr_hidden As System.Windows.Forms.TextBox
	Public WithEvents cmb_cd_wpfr As System.Windows.Forms.ComboBox
	Public WithEvents cmb_cd_wpto As System.Windows.Forms.ComboBox
	Public WithEvents txt_cd_wpto As System.Windows.Forms.TextBox
	Public WithEvents txt_cd_wpfr As System.Windows.Forms.TextBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Frame6 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_clear As System.Windows.Forms.Button
	Public WithEvents cmd_print As System.Windows.Forms.Button
	Public WithEvents cmd_preview As System.Windows.Forms.Button
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents txt_dts_yearto As System.Windows.Forms.TextBox
	Public WithEvents txt_dts_yearfr As System.Windows.Forms.TextBox
	Public WithEvents txt_dayto As System.Windows.Forms.TextBox
	Public WithEvents txt_dayfr As System.Windows.Forms.TextBox
	Public WithEvents txt_monthto As System.Windows.Forms.TextBox
	Public WithEvents txt_yearto As System.Windows.Forms.TextBox
	Public WithEvents txt_monthfr As System.Windows.Forms.TextBox
	Public WithEvents txt_yearfr As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents cmd_end As System.Windows.Forms.Button
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使用しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Frame7 = New System.Windows.Forms.GroupBox
		Me.opt_cd_grade3 = New System.Windows.Forms.RadioButton
		Me.opt_cd_grade2 = New System.Windows.Forms.RadioButton
		Me.opt_cd_grade1 = New System.Windows.Forms.RadioButton
		Me.opt_cd_gradeall = New System.Windows.Forms.RadioButton
		Me.Frame6 = New System.Windows.Forms.GroupBox
		Me.txt_cd_wpto_hidden = New System.Windows.Forms.TextBox
		Me.txt_cd_wpfr_hidden = New System.Windows.Forms.TextBox
		Me.cmb_cd_wpfr = New System.Windows.Forms.ComboBox
		Me.cmb_cd_wpto = New System.Windows.Forms.ComboBox
		Me.txt_cd_wpto = New System.Windows.Forms.TextBox
		Me.txt_cd_wpfr = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Frame8 = New System.Windows.Forms.GroupBox
		Me.cmd_clear = New System.Windows.Forms.Button
		Me.cmd_print = New System.Windows.Forms.Button
		Me.cmd_preview = New System.Windows.Forms.Button
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.txt_dts_yearto = New System.Windows.Forms.TextBox
		Me.txt_dts_yearfr = New System.Windows.Forms.TextBox
		Me.txt_dayto = New System.Windows.Forms.TextBox
		Me.txt_dayfr = New System.Windows.Forms.TextBox
		Me.txt_monthto = New System.Windows.Forms.TextBox
		Me.txt_yearto = New System.Windows.Forms.TextBox
		Me.txt_monthfr = New System.Windows.Forms.TextBox
		Me.txt_yearfr = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.cmd_end = New System.Windows.Forms.Button
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.Frame7.SuspendLayout()
		Me.Frame6.SuspendLayout()
		Me.Frame8.SuspendLayout()
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.SuspendLayout()
		'
		'Frame7
		'
		Me.Frame7.BackColor = System.Drawing.SystemColors.Control
		Me.Frame7.Controls.Add(Me.opt_cd_grade3)
		Me.Frame7.Controls.Add(Me.opt_cd_grade2)
		Me.Frame7.Controls.Add(Me.opt_cd_grade1)
		Me.Frame7.Controls.Add(Me.opt_cd_gradeall)
		Me.Frame7.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame7.Location = New System.Drawing.Point(6, 141)
		Me.Frame7.Name = "Frame7"
		Me.Frame7.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame7.Size = New System.Drawing.Size(550, 58)
		Me.Frame7.TabIndex = 20
		Me.Frame7.TabStop = False
		Me.Frame7.Text = "タイプ"
		'
		'opt_cd_grade3
		'
		Me.opt_cd_grade3.BackColor = System.Drawing.SystemColors.Control
		Me.opt_cd_grade3.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_cd_grade3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_cd_grade3.Location = New System.Drawing.Point(366, 24)
		Me.opt_cd_grade3.Name = "opt_cd_grade3"
		Me.opt_cd_grade3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_cd_grade3.Size = New System.Drawing.Size(109, 25)
		Me.opt_cd_grade3.TabIndex = 11
		Me.opt_cd_grade3.TabStop = True
		Me.opt_cd_grade3.Text = "Ｃタイプ"
		Me.opt_cd_grade3.UseVisualStyleBackColor = False
		'
		'opt_cd_grade2
		'
		Me.opt_cd_grade2.BackColor = System.Drawing.SystemColors.Control
		Me.opt_cd_grade2.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_cd_grade2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_cd_grade2.Location = New System.Drawing.Point(260, 24)
		Me.opt_cd_grade2.Name = "opt_cd_grade2"
		Me.opt_cd_grade2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_cd_grade2.Size = New System.Drawing.Size(109, 25)
		Me.opt_cd_grade2.TabIndex = 10
		Me.opt_cd_grade2.TabStop = True
		Me.opt_cd_grade2.Text = "Ｂタイプ"
		Me.opt_cd_grade2.UseVisualStyleBackColor = False
		'
		'opt_cd_grade1
		'
		Me.opt_cd_grade1.BackColor = System.Drawing.SystemColors.Control
		Me.opt_cd_grade1.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_cd_grade1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_cd_grade1.Location = New System.Drawing.Point(148, 24)
		Me.opt_cd_grade1.Name = "opt_cd_grade1"
		Me.opt_cd_grade1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_cd_grade1.Size = New System.Drawing.Size(109, 25)
		Me.opt_cd_grade1.TabIndex = 9
		Me.opt_cd_grade1.TabStop = True
		Me.opt_cd_grade1.Text = "Ａタイプ"
		Me.opt_cd_grade1.UseVisualStyleBackColor = False
		'
		'opt_cd_gradeall
		'
		Me.opt_cd_gradeall.BackColor = System.Drawing.SystemColors.Control
		Me.opt_cd_gradeall.Cursor = System.Windows.Forms.Cursors.Default
		Me.opt_cd_gradeall.ForeColor = System.Drawing.SystemColors.ControlText
		Me.opt_cd_gradeall.Location = New System.Drawing.Point(36, 24)
		Me.opt_cd_gradeall.Name = "opt_cd_gradeall"
		Me.opt_cd_gradeall.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.opt_cd_gradeall.Size = New System.Drawing.Size(109, 25)
		Me.opt_cd_gradeall.TabIndex = 8
		Me.opt_cd_gradeall.TabStop = True
		Me.opt_cd_gradeall.Text = "全タイプ"
		Me.opt_cd_gradeall.UseVisualStyleBackColor = False
		'
		'Frame6
		'
		Me.Frame6.BackColor = System.Drawing.SystemColors.Control
		Me.Frame6.Controls.Add(Me.txt_cd_wpto_hidden)
		Me.Frame6.Controls.Add(Me.txt_cd_wpfr_hidden)
		Me.Frame6.Controls.Add(Me.cmb_cd_wpfr)
		Me.Frame6.Controls.Add(Me.cmb_cd_wpto)
		Me.Frame6.Controls.Add(Me.txt_cd_wpto)
		Me.Frame6.Controls.Add(Me.txt_cd_wpfr)
		Me.Frame6.Controls.Add(Me.Label8)
		Me.Frame6.Controls.Add(Me.Label9)
		Me.Frame6.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame6.Location = New System.Drawing.Point(6, 204)
		Me.Frame6.Name = "Frame6"
		Me.Frame6.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame6.Size = New System.Drawing.Size(550, 85)
		Me.Frame6.TabIndex = 26
		Me.Frame6.TabStop = False
		Me.Frame6.Text = "銘柄"
		'
		'txt_cd_wpto_hidden
		'
		Me.txt_cd_wpto_hidden.AcceptsReturn = True
		Me.txt_cd_wpto_hidden.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_cd_wpto_hidden.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_wpto_hidden.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_wpto_hidden.ImeMode = System.Windows.Forms.ImeMode.Alpha
		Me.txt_cd_wpto_hidden.Location = New System.Drawing.Point(456, 51)
		Me.txt_cd_wpto_hidden.MaxLength = 5
		Me.txt_cd_wpto_hidden.Name = "txt_cd_wpto_hidden"
		Me.txt_cd_wpto_hidden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_wpto_hidden.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_wpto_hidden.TabIndex = 32
		Me.txt_cd_wpto_hidden.Text = "99999"
		'
		'txt_cd_wpfr_hidden
		'
		Me.txt_cd_wpfr_hidden.AcceptsReturn = True
		Me.txt_cd_wpfr_hidden.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_cd_wpfr_hidden.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_wpfr_hidden.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_wpfr_hidden.ImeMode = System.Windows.Forms.ImeMode.Alpha
		Me.txt_cd_wpfr_hidden.Location = New System.Drawing.Point(456, 18)
		Me.txt_cd_wpfr_hidden.MaxLength = 5
		Me.txt_cd_wpfr_hidden.Name = "txt_cd_wpfr_hidden"
		Me.txt_cd_wpfr_hidden.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_wpfr_hidden.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_wpfr_hidden.TabIndex = 31
		Me.txt_cd_wpfr_hidden.Text = "99999"
		'
		'cmb_cd_wpfr
		'
		Me.cmb_cd_wpfr.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_cd_wpfr.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_cd_wpfr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_cd_wpfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_cd_wpfr.Location = New System.Drawing.Point(177, 18)
		Me.cmb_cd_wpfr.Name = "cmb_cd_wpfr"
		Me.cmb_cd_wpfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_cd_wpfr.Size = New System.Drawing.Size(274, 23)
		Me.cmb_cd_wpfr.TabIndex = 13
		'
		'cmb_cd_wpto
		'
		Me.cmb_cd_wpto.BackColor = System.Drawing.SystemColors.Window
		Me.cmb_cd_wpto.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmb_cd_wpto.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb_cd_wpto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cmb_cd_wpto.Location = New System.Drawing.Point(177, 51)
		Me.cmb_cd_wpto.Name = "cmb_cd_wpto"
		Me.cmb_cd_wpto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmb_cd_wpto.Size = New System.Drawing.Size(274, 23)
		Me.cmb_cd_wpto.TabIndex = 15
		'
		'txt_cd_wpto
		'
		Me.txt_cd_wpto.AcceptsReturn = True
		Me.txt_cd_wpto.BackColor = System.Drawing.SystemColors.Window
		Me.txt_cd_wpto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_wpto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_wpto.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_cd_wpto.Location = New System.Drawing.Point(117, 51)
		Me.txt_cd_wpto.MaxLength = 5
		Me.txt_cd_wpto.Name = "txt_cd_wpto"
		Me.txt_cd_wpto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_wpto.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_wpto.TabIndex = 14
		Me.txt_cd_wpto.Text = "99999"
		Me.txt_cd_wpto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_cd_wpfr
		'
		Me.txt_cd_wpfr.AcceptsReturn = True
		Me.txt_cd_wpfr.BackColor = System.Drawing.SystemColors.Window
		Me.txt_cd_wpfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_cd_wpfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_cd_wpfr.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_cd_wpfr.Location = New System.Drawing.Point(117, 18)
		Me.txt_cd_wpfr.MaxLength = 5
		Me.txt_cd_wpfr.Name = "txt_cd_wpfr"
		Me.txt_cd_wpfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_cd_wpfr.Size = New System.Drawing.Size(49, 22)
		Me.txt_cd_wpfr.TabIndex = 12
		Me.txt_cd_wpfr.Text = "99999"
		Me.txt_cd_wpfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(69, 21)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(46, 19)
		Me.Label8.TabIndex = 28
		Me.Label8.Text = "開始"
		'
		'Label9
		'
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(69, 52)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(46, 19)
		Me.Label9.TabIndex = 27
		Me.Label9.Text = "終了"
		'
		'Frame8
		'
		Me.Frame8.BackColor = System.Drawing.SystemColors.Control
		Me.Frame8.Controls.Add(Me.cmd_clear)
		Me.Frame8.Controls.Add(Me.cmd_print)
		Me.Frame8.Controls.Add(Me.cmd_preview)
		Me.Frame8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame8.Location = New System.Drawing.Point(6, 291)
		Me.Frame8.Name = "Frame8"
		Me.Frame8.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame8.Size = New System.Drawing.Size(550, 67)
		Me.Frame8.TabIndex = 25
		Me.Frame8.TabStop = False
		'
		'cmd_clear
		'
		Me.cmd_clear.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_clear.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_clear.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_clear.Location = New System.Drawing.Point(453, 18)
		Me.cmd_clear.Name = "cmd_clear"
		Me.cmd_clear.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_clear.Size = New System.Drawing.Size(79, 37)
		Me.cmd_clear.TabIndex = 18
		Me.cmd_clear.TabStop = False
		Me.cmd_clear.Text = "クリア"
		Me.cmd_clear.UseVisualStyleBackColor = False
		'
		'cmd_print
		'
		Me.cmd_print.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_print.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_print.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_print.Location = New System.Drawing.Point(117, 18)
		Me.cmd_print.Name = "cmd_print"
		Me.cmd_print.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_print.Size = New System.Drawing.Size(79, 37)
		Me.cmd_print.TabIndex = 17
		Me.cmd_print.TabStop = False
		Me.cmd_print.Text = "印刷"
		Me.cmd_print.UseVisualStyleBackColor = False
		'
		'cmd_preview
		'
		Me.cmd_preview.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_preview.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_preview.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_preview.Location = New System.Drawing.Point(15, 18)
		Me.cmd_preview.Name = "cmd_preview"
		Me.cmd_preview.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_preview.Size = New System.Drawing.Size(79, 37)
		Me.cmd_preview.TabIndex = 16
		Me.cmd_preview.TabStop = False
		Me.cmd_preview.Text = "ﾌﾟﾚﾋﾞｭｰ"
		Me.cmd_preview.UseVisualStyleBackColor = False
		'
		'Frame3
		'
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(Me.txt_dts_yearto)
		Me.Frame3.Controls.Add(Me.txt_dts_yearfr)
		Me.Frame3.Controls.Add(Me.txt_dayto)
		Me.Frame3.Controls.Add(Me.txt_dayfr)
		Me.Frame3.Controls.Add(Me.txt_monthto)
		Me.Frame3.Controls.Add(Me.txt_yearto)
		Me.Frame3.Controls.Add(Me.txt_monthfr)
		Me.Frame3.Controls.Add(Me.txt_yearfr)
		Me.Frame3.Controls.Add(Me.Label3)
		Me.Frame3.Controls.Add(Me.Label2)
		Me.Frame3.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(6, 78)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(550, 61)
		Me.Frame3.TabIndex = 7
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "出力日付"
		'
		'txt_dts_yearto
		'
		Me.txt_dts_yearto.AcceptsReturn = True
		Me.txt_dts_yearto.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_dts_yearto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_yearto.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_yearto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_yearto.Location = New System.Drawing.Point(432, 8)
		Me.txt_dts_yearto.MaxLength = 0
		Me.txt_dts_yearto.Name = "txt_dts_yearto"
		Me.txt_dts_yearto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_yearto.Size = New System.Drawing.Size(73, 18)
		Me.txt_dts_yearto.TabIndex = 30
		'
		'txt_dts_yearfr
		'
		Me.txt_dts_yearfr.AcceptsReturn = True
		Me.txt_dts_yearfr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.txt_dts_yearfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dts_yearfr.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.txt_dts_yearfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dts_yearfr.Location = New System.Drawing.Point(222, 9)
		Me.txt_dts_yearfr.MaxLength = 0
		Me.txt_dts_yearfr.Name = "txt_dts_yearfr"
		Me.txt_dts_yearfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dts_yearfr.Size = New System.Drawing.Size(79, 18)
		Me.txt_dts_yearfr.TabIndex = 29
		'
		'txt_dayto
		'
		Me.txt_dayto.AcceptsReturn = True
		Me.txt_dayto.BackColor = System.Drawing.SystemColors.Window
		Me.txt_dayto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dayto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dayto.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dayto.Location = New System.Drawing.Point(459, 24)
		Me.txt_dayto.MaxLength = 2
		Me.txt_dayto.Name = "txt_dayto"
		Me.txt_dayto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dayto.Size = New System.Drawing.Size(31, 22)
		Me.txt_dayto.TabIndex = 6
		Me.txt_dayto.Text = "3"
		Me.txt_dayto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_dayfr
		'
		Me.txt_dayfr.AcceptsReturn = True
		Me.txt_dayfr.BackColor = System.Drawing.SystemColors.Window
		Me.txt_dayfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_dayfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_dayfr.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_dayfr.Location = New System.Drawing.Point(200, 24)
		Me.txt_dayfr.MaxLength = 2
		Me.txt_dayfr.Name = "txt_dayfr"
		Me.txt_dayfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_dayfr.Size = New System.Drawing.Size(31, 22)
		Me.txt_dayfr.TabIndex = 3
		Me.txt_dayfr.Text = "99"
		Me.txt_dayfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_monthto
		'
		Me.txt_monthto.AcceptsReturn = True
		Me.txt_monthto.BackColor = System.Drawing.SystemColors.Window
		Me.txt_monthto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_monthto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_monthto.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_monthto.Location = New System.Drawing.Point(400, 24)
		Me.txt_monthto.MaxLength = 2
		Me.txt_monthto.Name = "txt_monthto"
		Me.txt_monthto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_monthto.Size = New System.Drawing.Size(31, 22)
		Me.txt_monthto.TabIndex = 5
		Me.txt_monthto.Text = "3"
		Me.txt_monthto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_yearto
		'
		Me.txt_yearto.AcceptsReturn = True
		Me.txt_yearto.BackColor = System.Drawing.SystemColors.Window
		Me.txt_yearto.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_yearto.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_yearto.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_yearto.Location = New System.Drawing.Point(328, 24)
		Me.txt_yearto.MaxLength = 4
		Me.txt_yearto.Name = "txt_yearto"
		Me.txt_yearto.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_yearto.Size = New System.Drawing.Size(49, 22)
		Me.txt_yearto.TabIndex = 4
		Me.txt_yearto.Text = "9999"
		Me.txt_yearto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_monthfr
		'
		Me.txt_monthfr.AcceptsReturn = True
		Me.txt_monthfr.BackColor = System.Drawing.SystemColors.Window
		Me.txt_monthfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_monthfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_monthfr.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_monthfr.Location = New System.Drawing.Point(136, 24)
		Me.txt_monthfr.MaxLength = 2
		Me.txt_monthfr.Name = "txt_monthfr"
		Me.txt_monthfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_monthfr.Size = New System.Drawing.Size(31, 22)
		Me.txt_monthfr.TabIndex = 2
		Me.txt_monthfr.Text = "99"
		Me.txt_monthfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txt_yearfr
		'
		Me.txt_yearfr.AcceptsReturn = True
		Me.txt_yearfr.BackColor = System.Drawing.SystemColors.Window
		Me.txt_yearfr.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txt_yearfr.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txt_yearfr.ImeMode = System.Windows.Forms.ImeMode.Disable
		Me.txt_yearfr.Location = New System.Drawing.Point(64, 24)
		Me.txt_yearfr.MaxLength = 4
		Me.txt_yearfr.Name = "txt_yearfr"
		Me.txt_yearfr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txt_yearfr.Size = New System.Drawing.Size(49, 22)
		Me.txt_yearfr.TabIndex = 1
		Me.txt_yearfr.Text = "9999"
		Me.txt_yearfr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(292, 27)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(256, 19)
		Me.Label3.TabIndex = 24
		Me.Label3.Text = "終了　　 　年　  　月　  　日"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(24, 27)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(277, 19)
		Me.Label2.TabIndex = 23
		Me.Label2.Text = "開始　　　  年　 　 月　    日 ～"
		'
		'Frame2
		'
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(Me.cmd_end)
		Me.Frame2.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(417, 9)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(139, 61)
		Me.Frame2.TabIndex = 21
		Me.Frame2.TabStop = False
		'
		'cmd_end
		'
		Me.cmd_end.BackColor = System.Drawing.SystemColors.Control
		Me.cmd_end.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmd_end.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmd_end.Location = New System.Drawing.Point(51, 15)
		Me.cmd_end.Name = "cmd_end"
		Me.cmd_end.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmd_end.Size = New System.Drawing.Size(79, 37)
		Me.cmd_end.TabIndex = 19
		Me.cmd_end.TabStop = False
		Me.cmd_end.Text = "終了"
		Me.cmd_end.UseVisualStyleBackColor = False
		'
		'Frame1
		'
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(Me.Label1)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(6, 9)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(406, 61)
		Me.Frame1.TabIndex = 0
		Me.Frame1.TabStop = False
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ ゴシック", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(6, 12)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(391, 43)
		Me.Label1.TabIndex = 20
		Me.Label1.Text = "タイプ別原料受払一覧"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'NSPR0080MainForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(566, 371)
		Me.Controls.Add(Me.Frame7)
		Me.Controls.Add(Me.Frame6)
		Me.Controls.Add(Me.Frame8)
		Me.Controls.Add(Me.Frame3)
		Me.Controls.Add(Me.Frame2)
		Me.Controls.Add(Me.Frame1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.KeyPreview = True
		Me.Location = New System.Drawing.Point(129, 145)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "NSPR0080MainForm"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "タイプ別原料受払一覧[NSPR0080]"
		Me.Frame7.ResumeLayout(False)
		Me.Frame6.ResumeLayout(False)
		Me.Frame6.PerformLayout()
		Me.Frame8.ResumeLayout(False)
		Me.Frame3.ResumeLayout(False)
		Me.Frame3.PerformLayout()
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
