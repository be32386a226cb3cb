Namespace GALDEREN_SI
''' <summary>
''' Shows which option button of a group is chosen. The input screens draw many option buttons as
''' push buttons (Appearance.Button); the chosen one is painted in the program's "on" colour, the
''' same SkyBlue that frmMain passes to Set_Control_Kws for ticked grid cells.
''' </summary>
Module Custom_Opt
	''' <summary>
	''' 親コントロールの配下すべてのラジオボタンに、選択表示のイベントを追加します
	''' </summary>
	Public Sub AddHandlerToRadioButtons(ByVal parent As Control)
		' As with AddHandlerToDragEvent, only controls below parent that exist at call time are
		' reached, and calling this twice attaches the handler twice (harmless here, the colour is
		' simply set again). Each button is painted once now, so a state set before this call
		' (frmBmEdit checks its button in Load, frmMain before its Load) is shown too.
		For Each ctl As Control In parent.Controls
			If TypeOf ctl Is RadioButton Then
				AddHandler CType(ctl, RadioButton).CheckedChanged, AddressOf RadioButton_CheckedChanged
				Call Set_Opt_Color(CType(ctl, RadioButton))
			End If
			If ctl.HasChildren Then
				AddHandlerToRadioButtons(ctl)
			End If
		Next
	End Sub

	''' <summary>
	''' ラジオボタンの選択が変わった時に実行されるイベント
	''' </summary>
	Private Sub RadioButton_CheckedChanged(sender As Object, e As EventArgs)
		' Checking one button unchecks the others of its container, and each of them raises this
		' event, so the old button loses the colour and the new one gets it.
		Call Set_Opt_Color(CType(sender, RadioButton))
	End Sub

	''' <summary>
	''' Only push-button style options are painted; a round option already shows its state with
	''' its dot. An unchecked button goes back to the visual-style face it had in the designer.
	''' </summary>
	Private Sub Set_Opt_Color(ByVal Opt As RadioButton)
		If Opt.Appearance <> Appearance.Button Then Exit Sub
		If Opt.Checked = True Then
			Opt.UseVisualStyleBackColor = False
			Opt.BackColor = Color.SkyBlue
		Else
			Opt.BackColor = SystemColors.Control
			Opt.UseVisualStyleBackColor = True
		End If
	End Sub

End Module
End Namespace
