''' <summary>
''' Builds and prints the per-type raw material receipt and issue list for NSPR0080MainForm.
''' initFormMain loads the item master into the code pickers and queues default field values on the
''' z0form. doActionPrint validates the criteria and queries summed receipts and issues per item. It
''' stores them as text rows in lvlst_lines, with a header and subtotal for each grade and a grand
''' total at the end. A PrintDocument then pages those rows: lvsub_beginprint resets the counters,
''' and each lvsub_printpage call draws the headings and then continues from lvint_line.
''' </summary>
Friend Class NSPR0080App
	Private Const lvstr_title As String = "タイプ別原料受払一覧"
	' 印刷する行：{コード, 名称, 受入, 払出}
	Private lvlst_lines As List(Of String())
	''' <summary>
	''' Built by doActionPrint and drawn under the title on every page.
	''' </summary>
	Private lvstr_criteria As String
	''' <summary>
	''' Index of the next row to draw; it carries over between PrintPage calls and is reset in
	''' lvsub_beginprint, so each print run starts at the first row.
	''' </summary>
	Private lvint_line As Integer
	Private lvint_page As Integer

	' 初期処理：銘柄マスタを読み、画面の初期状態を z0form に渡す
	Public Function initFormMain(ByVal vpcls_form As z0form) As Boolean
		Dim lvlst_codes As New List(Of String)
		Dim lvlst_names As New List(Of String)
		' Read once so every date default below comes from the same day.
		Dim lvdte_today As Date = Today
		Try
			Using lvcon As NpgsqlConnection = lvfnc_connect(), lvcmd As New NpgsqlCommand("SELECT cd_wp, nm_wp FROM m_wp ORDER BY cd_wp", lvcon), lvrdr As NpgsqlDataReader = lvcmd.ExecuteReader()
				Do While lvrdr.Read()
					lvlst_codes.Add(lvrdr.GetString(0))
					lvlst_names.Add(lvrdr.GetString(1))
				Loop
			End Using
			vpcls_form.addCodeList("txt_cd_wpfr", "cmb_cd_wpfr", lvlst_codes.ToArray(), lvlst_names.ToArray())
			vpcls_form.addCodeList("txt_cd_wpto", "cmb_cd_wpto", lvlst_codes.ToArray(), lvlst_names.ToArray())
			' Rows arrive in cd_wp order, so the defaults span the lowest to the highest code; an
			' empty master throws here inside the Try and init returns False.
			vpcls_form.addInit("txt_cd_wpfr", "Text", lvlst_codes(0))
			vpcls_form.addInit("txt_cd_wpto", "Text", lvlst_codes(lvlst_codes.Count - 1))
		Catch ex As Exception
			Return False
		End Try
		vpcls_form.addInit("txt_yearfr", "Text", CStr(Year(lvdte_today)))
		vpcls_form.addInit("txt_monthfr", "Text", CStr(Month(lvdte_today)))
		' Default period: the first of the current month through today.
		vpcls_form.addInit("txt_dayfr", "Text", "1")
		vpcls_form.addInit("txt_yearto", "Text", CStr(Year(lvdte_today)))
		vpcls_form.addInit("txt_monthto", "Text", CStr(Month(lvdte_today)))
		vpcls_form.addInit("txt_dayto", "Text", CStr(Microsoft.VisualBasic.Day(lvdte_today)))
		vpcls_form.addInit("opt_cd_gradeall", "Checked", True)
		' 黄色の作業欄は見せない
		For Each lvstr_name As String In New String() {"txt_dts_yearfr", "txt_dts_yearto", "txt_cd_wpfr_hidden", "txt_cd_wpto_hidden"}
			vpcls_form.addInit(lvstr_name, "Visible", False)
		Next
		Return True
	End Function

	' 印刷（パラメータ "preview" ならプレビュー）
	Public Function doActionPrint(ByVal vpcls_form As z0form, ByRef vpstr_params As String(), ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String) As Boolean
		Dim lvfrm As NSPR0080MainForm = vpcls_form.thisObject
		' The array index equals the grade code, with 0 for the all-grades button.
		Dim lvopt_grade As RadioButton() = {lvfrm.opt_cd_gradeall, lvfrm.opt_cd_grade1, lvfrm.opt_cd_grade2, lvfrm.opt_cd_grade3}
		Dim lvdte_fr, lvdte_to As Date
		Dim lvint_grade, lvint_lastgrade As Integer
		' Index 0 is receipts and 1 is issues, matching result columns 3 and 4; sub is per grade,
		' total is for the whole report.
		Dim lvlng_sub(1), lvlng_total(1) As Long
		' 条件のチェック
		If lvfnc_date(lvfrm.txt_yearfr.Text, lvfrm.txt_monthfr.Text, lvfrm.txt_dayfr.Text, lvdte_fr) = False Then
			rpstr_errormessage = "開始日付が正しくありません。"
			Return False
		End If
		If lvfnc_date(lvfrm.txt_yearto.Text, lvfrm.txt_monthto.Text, lvfrm.txt_dayto.Text, lvdte_to) = False Then
			rpstr_errormessage = "終了日付が正しくありません。"
			Return False
		End If
		If lvdte_fr > lvdte_to Then
			rpstr_errormessage = "開始日付が終了日付より後になっています。"
			Return False
		End If
		' Codes compare as strings by character code, so from 00303 to 00302 is rejected while
		' equal codes pass.
		If String.CompareOrdinal(lvfrm.txt_cd_wpfr.Text, lvfrm.txt_cd_wpto.Text) > 0 Then
			rpstr_errormessage = "開始銘柄が終了銘柄より後になっています。"
			Return False
		End If
		' If no grade 1 to 3 is checked, the loop ends at lvint_grade = 0, the all button, which
		' the query treats as no grade filter.
		For lvint_grade = 3 To 1 Step -1
			If lvopt_grade(lvint_grade).Checked Then Exit For
		Next
		lvstr_criteria = "期間 " & Format(lvdte_fr, "yyyy/MM/dd") & " ～ " & Format(lvdte_to, "yyyy/MM/dd") & "　タイプ " & lvopt_grade(lvint_grade).Text & "　銘柄 " & lvfrm.txt_cd_wpfr.Text & " ～ " & lvfrm.txt_cd_wpto.Text
		' 銘柄ごとの受入・払出をタイプ別に集める
		lvlst_lines = New List(Of String())
		' BETWEEN includes both end days and both end codes; the sort by grade and then code is
		' what the group-break logic below needs.
		Using lvcon As NpgsqlConnection = lvfnc_connect(), lvcmd As New NpgsqlCommand("SELECT m.cd_grade, m.cd_wp, m.nm_wp, SUM(t.su_ukeire), SUM(t.su_haraidashi) FROM m_wp m JOIN t_ukeharai t ON t.cd_wp = m.cd_wp WHERE m.cd_wp BETWEEN @cd_wpfr AND @cd_wpto AND t.dt_ukeharai BETWEEN @dtfr AND @dtto AND (@cd_grade = 0 OR m.cd_grade = @cd_grade) GROUP BY m.cd_grade, m.cd_wp, m.nm_wp ORDER BY m.cd_grade, m.cd_wp", lvcon)
			lvcmd.Parameters.AddWithValue("cd_wpfr", lvfrm.txt_cd_wpfr.Text)
			lvcmd.Parameters.AddWithValue("cd_wpto", lvfrm.txt_cd_wpto.Text)
			lvcmd.Parameters.AddWithValue("dtfr", NpgsqlTypes.NpgsqlDbType.Date, lvdte_fr)
			lvcmd.Parameters.AddWithValue("dtto", NpgsqlTypes.NpgsqlDbType.Date, lvdte_to)
			lvcmd.Parameters.AddWithValue("cd_grade", lvint_grade)
			Using lvrdr As NpgsqlDataReader = lvcmd.ExecuteReader()
				Do While lvrdr.Read()
					' lvint_lastgrade starts at 0, so the first row opens a group without a
					' subtotal and each later change closes the previous group; grade codes must
					' be 1 to 3 to index lvopt_grade.
					If lvrdr.GetInt16(0) <> lvint_lastgrade Then
						If lvint_lastgrade > 0 Then lvsub_addtotal("小計", lvlng_sub)
						lvint_lastgrade = lvrdr.GetInt16(0)
						lvlst_lines.Add(New String() {"", lvopt_grade(lvint_lastgrade).Text, "", ""})
					End If
					For lvint_col As Integer = 0 To 1
						lvlng_sub(lvint_col) += lvrdr.GetInt64(3 + lvint_col)
						lvlng_total(lvint_col) += lvrdr.GetInt64(3 + lvint_col)
					Next
					lvlst_lines.Add(New String() {lvrdr.GetString(1), lvrdr.GetString(2), Format(lvrdr.GetInt64(3), "#,##0"), Format(lvrdr.GetInt64(4), "#,##0")})
				Loop
			End Using
		End Using
		' Still 0 only when the reader returned no rows.
		If lvint_lastgrade = 0 Then
			rpstr_errormessage = "条件に該当するデータがありません。"
			Return False
		End If
		' The last group is never closed in the loop, so its subtotal goes here, before the grand
		' total.
		lvsub_addtotal("小計", lvlng_sub)
		lvsub_addtotal("合計", lvlng_total)
		' 印刷またはプレビュー
		Using lvdoc As New PrintDocument
			lvdoc.DocumentName = lvstr_title
			' The handlers read lvlst_lines and the counters from this instance, so these must be
			' filled before Print or ShowDialog.
			AddHandler lvdoc.BeginPrint, AddressOf lvsub_beginprint
			AddHandler lvdoc.PrintPage, AddressOf lvsub_printpage
			' Without "preview", the document goes to the printer in its default settings.
			If Array.IndexOf(vpstr_params, "preview") >= 0 Then
				Using lvdlg As New PrintPreviewDialog
					lvdlg.Document = lvdoc
					lvdlg.Text = lvstr_title
					lvdlg.WindowState = FormWindowState.Maximized
					lvdlg.ShowDialog(lvfrm)
				End Using
			Else
				lvdoc.Print()
			End If
		End Using
		Return True
	End Function

	' クリア：画面を初期状態に戻す
	Public Function doActionClear(ByVal vpcls_form As z0form, ByRef vpstr_params As String(), ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String) As Boolean
		Return vpcls_form.thisObject.init()
	End Function

	' 終了：画面を閉じる（Dispose で z0form を放す）
	Public Function doActionEnd(ByVal vpcls_form As z0form, ByRef vpstr_params As String(), ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String) As Boolean
		vpcls_form.thisObject.Close()
		Return True
	End Function

	Private Function lvfnc_connect() As NpgsqlConnection
		' The caller owns the opened connection and disposes of it with Using.
		lvfnc_connect = New NpgsqlConnection(ConfigurationManager.ConnectionStrings("KSP").ConnectionString)
		lvfnc_connect.Open()
	End Function

	' 年・月・日の欄を日付にする（日付でなければ False）
	Private Function lvfnc_date(ByVal vpstr_year As String, ByVal vpstr_month As String, ByVal vpstr_day As String, ByRef rpdte_date As Date) As Boolean
		' M and d accept one or two digits, so 2026/5/05 parses, while 2026/13/1 or 2026/2/30
		' returns False.
		Return Date.TryParseExact(vpstr_year & "/" & vpstr_month & "/" & vpstr_day, "yyyy/M/d", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, rpdte_date)
	End Function

	' 小計・合計の行を加え、集計をゼロに戻す
	Private Sub lvsub_addtotal(ByVal vpstr_name As String, ByVal rplng_sum As Long())
		' The array is shared with the caller, so zeroing it here restarts the caller's running
		' sum.
		lvlst_lines.Add(New String() {"", vpstr_name, Format(rplng_sum(0), "#,##0"), Format(rplng_sum(1), "#,##0")})
		rplng_sum(0) = 0
		rplng_sum(1) = 0
	End Sub

	Private Sub lvsub_beginprint(ByVal sender As Object, ByVal e As PrintEventArgs)
		lvint_line = 0
		lvint_page = 0
	End Sub

	' 1ページを描く：見出し・条件・出力日・ページのあと、入るだけの行
	Private Sub lvsub_printpage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
		' 位置はポイントで計る（余白は 1/100 インチなので 0.72 倍）
		Dim lvrct As New RectangleF(e.MarginBounds.Left * 0.72!, e.MarginBounds.Top * 0.72!, e.MarginBounds.Width * 0.72!, e.MarginBounds.Height * 0.72!)
		' Example: margins 100, 100, 650, 900 become 72, 72, 468, 648 points.
		Dim lvsgl_y As Single = lvrct.Top
		Dim lvsgl_height As Single = 16
		e.Graphics.PageUnit = GraphicsUnit.Point
		lvint_page += 1
		Using lvfnt_title As New Font("ＭＳ ゴシック", 18), lvfnt As New Font("ＭＳ ゴシック", 10), lvfnt_head As New Font(lvfnt, FontStyle.Underline)
			e.Graphics.DrawString(lvstr_title, lvfnt_title, Brushes.Black, lvrct.Left + (lvrct.Width - e.Graphics.MeasureString(lvstr_title, lvfnt_title).Width) / 2, lvsgl_y)
			' Headings take 2.5 + 3 + 1.5 = 7 rows, or 112 points, on every page.
			lvsgl_y += lvsgl_height * 2.5!
			e.Graphics.DrawString(lvstr_criteria, lvfnt, Brushes.Black, lvrct.Left, lvsgl_y)
			lvsub_drawright(e.Graphics, lvfnt, "出力日 " & Format(Today, "yyyy/MM/dd") & "　" & lvint_page & " ページ", lvrct.Right, lvsgl_y + lvsgl_height)
			lvsgl_y += lvsgl_height * 3
			lvsub_drawline(e.Graphics, lvrct, lvfnt_head, New String() {"コード", "銘柄名", "受入", "払出"}, lvsgl_y)
			lvsgl_y += lvsgl_height * 1.5!
			' Rows are drawn while a whole one still fits: 648 − 112 = 536 points holds 33 rows of
			' 16.
			Do While lvint_line < lvlst_lines.Count AndAlso lvsgl_y + lvsgl_height <= lvrct.Bottom
				lvsub_drawline(e.Graphics, lvrct, lvfnt, lvlst_lines(lvint_line), lvsgl_y)
				lvsgl_y += lvsgl_height
				lvint_line += 1
			Loop
		End Using
		' The next PrintPage call resumes at lvint_line.
		e.HasMorePages = lvint_line < lvlst_lines.Count
	End Sub

	' 1行を描く：コード・名称は左寄せ、受入・払出は右寄せ
	Private Sub lvsub_drawline(ByVal vpgrp As Graphics, ByVal vprct As RectangleF, ByVal vpfnt As Font, ByVal vpstr_line As String(), ByVal vpsgl_y As Single)
		vpgrp.DrawString(vpstr_line(0), vpfnt, Brushes.Black, vprct.Left, vpsgl_y)
		' Names start 60 points after the code; receipts end 100 points left of the issues edge.
		vpgrp.DrawString(vpstr_line(1), vpfnt, Brushes.Black, vprct.Left + 60, vpsgl_y)
		lvsub_drawright(vpgrp, vpfnt, vpstr_line(2), vprct.Right - 100, vpsgl_y)
		lvsub_drawright(vpgrp, vpfnt, vpstr_line(3), vprct.Right, vpsgl_y)
	End Sub

	' 右端 vpsgl_right に揃えて描く
	Private Sub lvsub_drawright(ByVal vpgrp As Graphics, ByVal vpfnt As Font, ByVal vpstr_text As String, ByVal vpsgl_right As Single, ByVal vpsgl_y As Single)
		' Subtracts the measured width so the text ends at vpsgl_right.
		vpgrp.DrawString(vpstr_text, vpfnt, Brushes.Black, vpsgl_right - vpgrp.MeasureString(vpstr_text, vpfnt).Width, vpsgl_y)
	End Sub
End Class
