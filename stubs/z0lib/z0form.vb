' z0lib の代替（stubs）：外部ライブラリ z0lib は手に入らないため、NSPR0080 が呼ぶメンバーだけを持つ小さな置き換え。
' ボタンを thisObject.dispatch に結び、init のたびに画面を初期状態に戻し、コード欄と名称コンボを連動させる。
Public Class z0form
	' 画面（dispatch を持つフォーム）
	Public thisObject As Object
	' 初期状態：{コントロール名, プロパティ名, 値}
	Private lvlst_init As New List(Of Object())
	' コード欄と名称コンボの組：{コード欄名, コンボ名, コード一覧, 名称一覧}
	Private lvlst_codelist As New List(Of Object())
	Private lvbln_joined As Boolean
	Private Shared ReadOnly lvstr_buttons As String() = {"cmd_print", "cmd_preview", "cmd_clear", "cmd_end"}

	' 初期状態に値を加える
	Public Sub addInit(ByVal vpstr_name As String, ByVal vpstr_property As String, ByVal vpobj_value As Object)
		lvlst_init.Add(New Object() {vpstr_name, vpstr_property, vpobj_value})
	End Sub
	' コード欄と名称コンボの組を加える
	Public Sub addCodeList(ByVal vpstr_txtname As String, ByVal vpstr_cmbname As String, ByVal vpstr_codes As String(), ByVal vpstr_names As String())
		lvlst_codelist.Add(New Object() {vpstr_txtname, vpstr_cmbname, vpstr_codes, vpstr_names})
	End Sub
	' 初期処理：初回はボタンとコンボを結び、毎回初期状態に戻す
	Public Sub init()
		Dim lvobj_item As Object()
		If Not lvbln_joined Then
			For Each lvstr_name As String In lvstr_buttons
				AddHandler lvfnc_control(lvstr_name).Click, AddressOf lvsub_click
			Next
			For Each lvobj_item In lvlst_codelist
				CType(lvfnc_control(lvobj_item(1)), ComboBox).Items.AddRange(lvobj_item(3))
				AddHandler lvfnc_control(lvobj_item(0)).TextChanged, AddressOf lvsub_code_changed
				AddHandler CType(lvfnc_control(lvobj_item(1)), ComboBox).SelectedIndexChanged, AddressOf lvsub_combo_changed
			Next
			lvbln_joined = True
		End If
		For Each lvobj_item In lvlst_init
			CallByName(lvfnc_control(lvobj_item(0)), lvobj_item(1), CallType.Let, lvobj_item(2))
		Next
		For Each lvobj_item In lvlst_codelist
			lvsub_code_changed(lvfnc_control(lvobj_item(0)), EventArgs.Empty)
		Next
	End Sub
	' 終了処理：結びを解き、画面を放す
	Public Sub free()
		If lvbln_joined Then
			For Each lvstr_name As String In lvstr_buttons
				RemoveHandler lvfnc_control(lvstr_name).Click, AddressOf lvsub_click
			Next
			For Each lvobj_item As Object() In lvlst_codelist
				RemoveHandler lvfnc_control(lvobj_item(0)).TextChanged, AddressOf lvsub_code_changed
				RemoveHandler CType(lvfnc_control(lvobj_item(1)), ComboBox).SelectedIndexChanged, AddressOf lvsub_combo_changed
			Next
			lvbln_joined = False
		End If
		thisObject = Nothing
	End Sub

	Private Function lvfnc_control(ByVal vpstr_name As String) As Control
		Return CType(thisObject, Form).Controls.Find(vpstr_name, True)(0)
	End Function
	' ボタン：cmd_xxx を dispatch("xxx") に渡す（ﾌﾟﾚﾋﾞｭｰは print に "preview"）
	Private Sub lvsub_click(ByVal sender As Object, ByVal e As EventArgs)
		Dim lvstr_mode As String = Mid(sender.Name, 5)
		Dim lvstr_params As String() = {}
		Dim lvstr_retvalue As String = ""
		Dim lvstr_errormessage As String = ""
		If lvstr_mode = "preview" Then
			lvstr_mode = "print"
			lvstr_params = New String() {"preview"}
		End If
		If thisObject.dispatch(lvstr_mode, lvstr_retvalue, lvstr_errormessage, lvstr_params) = False Then
			MsgBox(lvstr_errormessage, MsgBoxStyle.Exclamation, thisObject.Text)
		End If
	End Sub
	' コード欄が変わった：マスタのコードならその名称を選び、なければ選択を外す
	Private Sub lvsub_code_changed(ByVal sender As Object, ByVal e As EventArgs)
		For Each lvobj_item As Object() In lvlst_codelist
			If lvobj_item(0) = sender.Name Then
				CType(lvfnc_control(lvobj_item(1)), ComboBox).SelectedIndex = Array.IndexOf(lvobj_item(2), sender.Text)
			End If
		Next
	End Sub
	' コンボで選んだ：そのコードをコード欄へ
	Private Sub lvsub_combo_changed(ByVal sender As Object, ByVal e As EventArgs)
		For Each lvobj_item As Object() In lvlst_codelist
			If lvobj_item(1) = sender.Name AndAlso sender.SelectedIndex >= 0 Then
				lvfnc_control(lvobj_item(0)).Text = lvobj_item(2)(sender.SelectedIndex)
			End If
		Next
	End Sub
End Class
