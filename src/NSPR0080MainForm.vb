' Wraps a z0form helper that NSPR0080Main.gvcls_thisApp sets up for this form, then routes the
' print, clear and end actions to matching app methods along with that helper. dispatch passes
' whatever helper init left in place.
Option Strict Off
Option Explicit On

Imports z0lib

Friend Class NSPR0080MainForm
	Inherits System.Windows.Forms.Form

	Private lvcls_form As z0form
	Private vbIsDisposed As Boolean
	' 初期処理
	Public Function init() As Boolean
		' The z0form is built anew until its setup succeeds and it holds the form; later calls just re-run its init.
		If lvcls_form Is Nothing OrElse lvcls_form.thisObject Is Nothing Then
			lvcls_form = New z0form
			' A failed setup exits with the default False.
			If NSPR0080Main.gvcls_thisApp.initFormMain(lvcls_form) = False Then
				Exit Function
			End If
			lvcls_form.thisObject = Me
		End If
		lvcls_form.init()
		Return True
	End Function
	' アクションディスパッチ
	Public Function dispatch(ByVal vpstr_mode As String, ByRef rpstr_retvalue As String, ByRef rpstr_errormessage As String, ByRef vpstr_params As String()) As Boolean
		' Outputs start empty, so a mode that writes nothing returns empty strings.
		rpstr_retvalue = ""
		rpstr_errormessage = ""
		' LCase makes matching case-insensitive, so "Print" runs print; an unknown mode matches
		' nothing and still returns True.
		Select Case LCase(vpstr_mode)
			Case "print" ' 印刷
				' A False from the action makes dispatch return False, keeping the action's
				' message.
				If NSPR0080Main.gvcls_thisApp.doActionPrint(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then
					Exit Function
				End If
			Case "clear" ' クリア
				If NSPR0080Main.gvcls_thisApp.doActionClear(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then
					Exit Function
				End If
			Case "end" ' 終了
				If NSPR0080Main.gvcls_thisApp.doActionEnd(lvcls_form, vpstr_params, rpstr_retvalue, rpstr_errormessage) = False Then
					Exit Function
				End If
		End Select
		Return True
	End Function
	' 終了処理
	Private Sub Form_Terminate_Renamed()
		' Dropping the reference after freeing makes a later init build a fresh helper.
		lvcls_form.free()
		lvcls_form = Nothing
	End Sub
End Class
