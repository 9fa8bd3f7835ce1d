''' <summary>
''' Creates the shared NSPR0080App and main form, shows an error and exits if init fails, and
''' otherwise runs the form.
''' </summary>
Module NSPR0080Main
	' アプリケーション
	Public gvcls_thisApp As NSPR0080App
	' 起動：アプリケーションと画面を作り、初期処理のあと画面を動かす
	Public Sub Main()
		Dim lvfrm_main As NSPR0080MainForm
		gvcls_thisApp = New NSPR0080App
		lvfrm_main = New NSPR0080MainForm
		If lvfrm_main.init() = False Then
			MsgBox("銘柄マスタを読めません。データベースを確認してください。", MsgBoxStyle.Critical, lvfrm_main.Text)
			Exit Sub
		End If
		Application.Run(lvfrm_main)
	End Sub
End Module
