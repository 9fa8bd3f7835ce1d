' NSPR0080 のジョブ（起動・銘柄範囲・クリア・終了・印刷・プレビュー・条件エラー）のテスト。
' データベースは .ci/run が入れたサンプルデータ、印刷は既定プリンタ（cups-pdf）の PDF を読む。
Public Class NSPR0080Tests
	' Sub Main と同じ順で画面を作り、表示する
	Private Function lvfnc_start() As NSPR0080MainForm
		NSPR0080Main.gvcls_thisApp = New NSPR0080App
		lvfnc_start = New NSPR0080MainForm
		' Asserting init here stops a test at once if the item master can't be read.
		Assert.True(lvfnc_start.init())
		lvfnc_start.Show()
	End Function

	' 期間とタイプを入れる
	Private Sub lvsub_criteria(ByVal vpfrm As NSPR0080MainForm, ByVal vpstr_fr As String, ByVal vpstr_to As String)
		' Each date is given as year/month/day and must split into exactly three parts.
		Dim lvstr_fr As String() = Split(vpstr_fr, "/")
		Dim lvstr_to As String() = Split(vpstr_to, "/")
		vpfrm.txt_yearfr.Text = lvstr_fr(0) : vpfrm.txt_monthfr.Text = lvstr_fr(1) : vpfrm.txt_dayfr.Text = lvstr_fr(2)
		vpfrm.txt_yearto.Text = lvstr_to(0) : vpfrm.txt_monthto.Text = lvstr_to(1) : vpfrm.txt_dayto.Text = lvstr_to(2)
	End Sub

	<Fact>
	Public Sub 起動で初期状態と銘柄マスタが入る()
		Using lvfrm As NSPR0080MainForm = lvfnc_start()
			Assert.Equal({CStr(Year(Today)), CStr(Month(Today)), "1", CStr(Year(Today)), CStr(Month(Today)), CStr(Microsoft.VisualBasic.Day(Today))}, {lvfrm.txt_yearfr.Text, lvfrm.txt_monthfr.Text, lvfrm.txt_dayfr.Text, lvfrm.txt_yearto.Text, lvfrm.txt_monthto.Text, lvfrm.txt_dayto.Text})
			Assert.True(lvfrm.opt_cd_gradeall.Checked)
			' The sample master sorts 00101 first and 00303 last and holds 9 items, so these are
			' the default range and its names.
			Assert.Equal({"00101", "国産大豆", "00303", "米ぬか"}, {lvfrm.txt_cd_wpfr.Text, lvfrm.cmb_cd_wpfr.Text, lvfrm.txt_cd_wpto.Text, lvfrm.cmb_cd_wpto.Text})
			Assert.Equal(9, lvfrm.cmb_cd_wpto.Items.Count)
			Assert.False(lvfrm.txt_dts_yearfr.Visible Or lvfrm.txt_dts_yearto.Visible Or lvfrm.txt_cd_wpfr_hidden.Visible Or lvfrm.txt_cd_wpto_hidden.Visible)
		End Using
		' 初回の初期処理が銘柄マスタを読めずに失敗しても、次の初期処理で画面が整う
		Using lvcon As New Npgsql.NpgsqlConnection(Configuration.ConfigurationManager.ConnectionStrings("KSP").ConnectionString), lvfrm As New NSPR0080MainForm
			lvcon.Open()
			Try
				' Renaming m_wp makes the master query fail, so init returns False; the Finally
				' restores the table even when an assert fails, so later tests still find it.
				Call New Npgsql.NpgsqlCommand("ALTER TABLE m_wp RENAME TO m_wp_off", lvcon).ExecuteNonQuery()
				Assert.False(lvfrm.init())
			Finally
				Call New Npgsql.NpgsqlCommand("ALTER TABLE m_wp_off RENAME TO m_wp", lvcon).ExecuteNonQuery()
			End Try
			' A second init on the same form then succeeds, and Clear still restores the last
			' code, so a failed first run does not block setup.
			Assert.True(lvfrm.init())
			lvfrm.Show()
			lvfrm.txt_cd_wpto.Text = "00102"
			lvfrm.cmd_clear.PerformClick()
			Assert.Equal({"00303", "米ぬか"}, {lvfrm.txt_cd_wpto.Text, lvfrm.cmb_cd_wpto.Text})
		End Using
	End Sub

	<Fact>
	Public Sub 銘柄はコンボとコード欄が連動する()
		Using lvfrm As NSPR0080MainForm = lvfnc_start()
			' Index 3 in code order is 00201 in the sample data, and choosing it writes that code
			' into the text box.
			lvfrm.cmb_cd_wpfr.SelectedIndex = 3
			Assert.Equal("00201", lvfrm.txt_cd_wpfr.Text)
			lvfrm.txt_cd_wpto.Text = "00102"
			Assert.Equal("輸入大豆", lvfrm.cmb_cd_wpto.Text)
			' A code that is not in the master deselects the combo instead of keeping the old
			' name.
			lvfrm.txt_cd_wpto.Text = "99999"
			Assert.Equal(-1, lvfrm.cmb_cd_wpto.SelectedIndex)
		End Using
	End Sub

	<Fact>
	Public Sub クリアで初期状態に戻る()
		Using lvfrm As NSPR0080MainForm = lvfnc_start()
			lvsub_criteria(lvfrm, "2020/2/3", "2020/4/5")
			lvfrm.opt_cd_grade2.Checked = True
			lvfrm.cmb_cd_wpfr.SelectedIndex = 4
			lvfrm.txt_cd_wpto.Text = "1"
			lvfrm.cmd_clear.PerformClick()
			Assert.Equal({CStr(Year(Today)), "1", CStr(Microsoft.VisualBasic.Day(Today))}, {lvfrm.txt_yearfr.Text, lvfrm.txt_dayfr.Text, lvfrm.txt_dayto.Text})
			Assert.True(lvfrm.opt_cd_gradeall.Checked)
			Assert.Equal({"00101", "国産大豆", "00303", "米ぬか"}, {lvfrm.txt_cd_wpfr.Text, lvfrm.cmb_cd_wpfr.Text, lvfrm.txt_cd_wpto.Text, lvfrm.cmb_cd_wpto.Text})
		End Using
	End Sub

	<Fact>
	Public Sub 終了で画面が閉じる()
		Dim lvfrm As NSPR0080MainForm = lvfnc_start()
		lvfrm.cmd_end.PerformClick()
		' Close on a form opened with Show disposes of it, which is what this checks.
		Assert.True(lvfrm.IsDisposed)
	End Sub

	<Fact>
	Public Sub dispatchは大文字小文字を問わず知らないモードは何もしない()
		Dim lvstr_retvalue As String = "x", lvstr_errormessage As String = "x"
		Using lvfrm As NSPR0080MainForm = lvfnc_start()
			lvfrm.txt_dayfr.Text = "9"
			' An unknown mode returns True, empties both output strings and leaves the fields
			' alone; CLEAR shows that mode names ignore case.
			Assert.True(lvfrm.dispatch("unknown", lvstr_retvalue, lvstr_errormessage, {}))
			Assert.Equal({"", "", "9"}, {lvstr_retvalue, lvstr_errormessage, lvfrm.txt_dayfr.Text})
			Assert.True(lvfrm.dispatch("CLEAR", lvstr_retvalue, lvstr_errormessage, {}))
			Assert.Equal("1", lvfrm.txt_dayfr.Text)
		End Using
	End Sub

	<Fact>
	Public Sub 印刷すると既定プリンタに帳票が出る()
		' cups-pdf writes into HOME/PDF; the files that exist before the run are recorded so that
		' only the new PDF is read.
		Dim lvstr_dir As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
		Dim lvstr_before As String() = If(Directory.Exists(lvstr_dir), Directory.GetFiles(lvstr_dir, "*.pdf"), New String() {})
		Dim lvstr_text As String = ""
		Using lvfrm As NSPR0080MainForm = lvfnc_start()
			' 期間の両端の日の受払も入る
			lvsub_criteria(lvfrm, "2026/11/5", "2026/12/10")
			Assert.True(lvfrm.dispatch("print", "", "", {}))
		End Using
		' Polls once a second for up to 60 seconds until the new PDF contains the grand-total
		' label, which is the last row of the report.
		For lvint_wait As Integer = 1 To 60
			Threading.Thread.Sleep(1000)
			For Each lvstr_file As String In If(Directory.Exists(lvstr_dir), Directory.GetFiles(lvstr_dir, "*.pdf"), New String() {})
				If Array.IndexOf(lvstr_before, lvstr_file) < 0 Then lvstr_text = lvfnc_pdftotext(lvstr_file)
			Next
			If lvstr_text.Contains("合計") Then Exit For
		Next
		Assert.Contains("タイプ別原料受払一覧", lvstr_text)
		Assert.Contains("期間 2026/11/05 ～ 2026/12/10", lvstr_text)
		Assert.Contains("00101", lvstr_text)
		Assert.DoesNotContain("ふすま", lvstr_text)
		' Runs of spaces are allowed because pdftotext -layout pads columns; the subtotals add to
		' the total: 2,300 + 1,100 + 1,300 = 4,700 and 1,200 + 500 + 500 = 2,200.
		Assert.Matches("国産大豆 +1,500 +850", lvstr_text)
		Assert.Matches("小計 +2,300 +1,200", lvstr_text)
		Assert.Matches("小計 +1,100 +500", lvstr_text)
		Assert.Matches("小計 +1,300 +500", lvstr_text)
		Assert.Matches("合計 +4,700 +2,200", lvstr_text)
	End Sub

	Private Function lvfnc_pdftotext(ByVal vpstr_file As String) As String
		' -layout keeps each row on one line and - sends the text to standard output; redirecting
		' needs UseShellExecute set to False.
		Using lvprc As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & vpstr_file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
			Return lvprc.StandardOutput.ReadToEnd()
		End Using
	End Function

	<Fact>
	Public Sub プレビューで帳票の画面が開く()
		Dim lvdlg As PrintPreviewDialog = Nothing
		' ShowDialog blocks dispatch, but its modal loop still runs this WinForms timer, whose
		' Tick finds the preview dialog and closes it so dispatch returns.
		Using lvfrm As NSPR0080MainForm = lvfnc_start(), lvtmr As New Timer With {.Interval = 500}
			AddHandler lvtmr.Tick, Sub()
									   For Each lvobj_form As Form In Application.OpenForms
										   If TypeOf lvobj_form Is PrintPreviewDialog Then lvdlg = lvobj_form
									   Next
									   If lvdlg IsNot Nothing Then lvdlg.Close()
								   End Sub
			lvtmr.Start()
			lvsub_criteria(lvfrm, "2026/11/1", "2026/11/30")
			lvfrm.opt_cd_grade1.Checked = True
			Assert.True(lvfrm.dispatch("print", "", "", {"preview"}))
		End Using
		Assert.NotNull(lvdlg)
		Assert.Equal("タイプ別原料受払一覧", lvdlg.Document.DocumentName)
	End Sub

	<Fact>
	Public Sub 条件が誤っていれば印刷せずに理由を返す()
		Dim lvstr_errormessage As String = ""
		Using lvfrm As NSPR0080MainForm = lvfnc_start()
			' Every case uses 00302 as the to code; the fourth fails because 00303 sorts after it,
			' and the fifth passes the checks but finds no rows in that period.
			For Each lvobj_case As String() In New String()() {
				New String() {"2026/13/1", "2026/12/10", "00101", "開始日付が正しくありません。"},
				New String() {"2026/11/1", "2026/2/30", "00101", "終了日付が正しくありません。"},
				New String() {"2026/12/11", "2026/12/10", "00101", "開始日付が終了日付より後になっています。"},
				New String() {"2026/11/1", "2026/12/10", "00303", "開始銘柄が終了銘柄より後になっています。"},
				New String() {"2026/12/11", "2026/12/31", "00101", "条件に該当するデータがありません。"}}
				lvsub_criteria(lvfrm, lvobj_case(0), lvobj_case(1))
				lvfrm.txt_cd_wpfr.Text = lvobj_case(2)
				lvfrm.txt_cd_wpto.Text = "00302"
				Assert.False(lvfrm.dispatch("print", "", lvstr_errormessage, {}))
				Assert.Equal(lvobj_case(3), lvstr_errormessage)
			Next
			' タイプで絞る：Ｃタイプに 00101～00203 の銘柄はない
			lvsub_criteria(lvfrm, "2026/11/1", "2026/12/31")
			lvfrm.opt_cd_grade3.Checked = True
			lvfrm.txt_cd_wpto.Text = "00203"
			Assert.False(lvfrm.dispatch("print", "", lvstr_errormessage, {}))
			Assert.Equal("条件に該当するデータがありません。", lvstr_errormessage)
		End Using
	End Sub
End Class
