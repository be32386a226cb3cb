' Lets the user drop a single file onto any control of a form to open it or import it.
' AddHandlerToDragEvent hooks both drag events on every descendant control. DragEnter shows the
' copy effect only for one file accepted by File_Open_Check or File_Import_Check. DragDrop first
' runs frmMain.ChkGALDERENData and, when SP_MODE isn't -1, SaveCheck, then repeats those checks
' with opening taking precedence over importing.
Namespace GALDEREN_SI
Module Custom_DragEvent
	''' <summary>
	''' 親コントロールの配下すべてに、ドラッグイベントを追加します
	''' </summary>
	Public Sub AddHandlerToDragEvent(ByVal parent As Control)
		' The parent itself gets no handlers, and calling this twice on the same controls attaches
		' each handler twice.
		For Each ctl As Control In parent.Controls
			ctl.AllowDrop = True
			AddHandler ctl.DragEnter, AddressOf Control_DragEnter
			AddHandler ctl.DragDrop, AddressOf Control_DragDrop
			If ctl.HasChildren Then
				AddHandlerToDragEvent(ctl)
			End If
		Next
	End Sub

	''' <summary>
	''' コントロールの上にドラッグファイルが来た時に実行されるイベント(settings)
	''' </summary>
	Private Sub Control_DragEnter(sender As Object,
								  e As DragEventArgs)
		'ファイルでない場合は処理しない
		If e.Data.GetDataPresent(DataFormats.FileDrop) Then
			Dim data() As String =
				e.Data.GetData(DataFormats.FileDrop,
							   False)

			'1つの場合のみ
			If data.Length = 1 Then
				If File_Open_Check(data(0)) = 0 Then
					'ドラッグの許可
					e.Effect = DragDropEffects.Copy
				ElseIf File_Import_Check(data(0)) = 0 Then
					e.Effect = DragDropEffects.Copy
				Else
					e.Effect = DragDropEffects.None
				End If
			Else
				'2ファイル以上は受け付けず
				e.Effect = DragDropEffects.None
			End If

		Else
			'ドラッグを受け入れない
			e.Effect = DragDropEffects.None

		End If

	End Sub

	''' <summary>
	''' コントロール上にファイルがドロップした時に発生するイベント(settings)
	''' </summary>
	Private Sub Control_DragDrop(sender As Object,
								 e As DragEventArgs)
		If e.Data.GetDataPresent(DataFormats.FileDrop) Then
			Dim data() As String =
				e.Data.GetData(DataFormats.FileDrop,
							   False)

			'1つの場合のみ
			If data.Length = 1 Then
				frmMain.ChkGALDERENData()
				If SP_MODE <> -1 Then
					' A SaveCheck result of 2 cancels the drop before any file is opened.
					If CInt(SaveCheck()) = 2 Then
						Exit Sub
					End If
				End If

				If File_Open_Check(data(0)) = 0 Then
					'テキストに表示する
					File_Open_SetFMenu(data(0))
					Call frmMain.Set_FileOpen_Form()
				ElseIf File_Import_Check(data(0)) = 0 Then
					File_Import_SetFMenu(data(0))
					Call frmMain.Set_FileOpen_Form()
				End If
			End If
		End If
	End Sub

End Module
End Namespace
