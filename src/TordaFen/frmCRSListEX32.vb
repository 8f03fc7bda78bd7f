' Shows one grid row per cross-point preset and lets the user copy a row, paste it over another,
' clear a row or open an editor for it. Preset data comes from the device with "@GCM" and is
' written back with "@ECM", and each exchange is accepted only when the reply contains the sent
' command. The stCopyRow field is shared by copy, paste and cancel, and the button states follow
' it. LoadFlag stays below 2 until the form has finished loading, and the grid and button handlers
' ignore input until then.
Namespace TordaFen
Public Class frmCRSListEX32

	''' <summary>
	''' Zero-based grid row that holds the copied preset, or -1 when nothing is copied; it drives
	''' paste, cancel and the button states.
	''' </summary>
	Dim stCopyRow As Integer
	Dim stColor As Color
	Dim stClentRow As Integer
	Dim LoadFlag As Integer
	''' <summary>
	''' Goes False while a key is held down on the edit button and back to True on release; while it
	''' is False, edit clicks do nothing.
	''' </summary>
	Dim OKFlag As Boolean = True
	' 読込状況 0=未読込  1=読込中  2=読込完了

	' *     Copy & Paste  Button Click
	Private Sub btnCmdCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
		' The row comes from the last entry in SelectedCells, so i stays 0 when no cell is
		' selected.
		Dim CellBuf As DataGridViewCell
		Dim i As System.Int32
		If LoadFlag <> 2 Then Exit Sub

		'Copy Row
		For Each CellBuf In grdPresetMemory.SelectedCells
			i = CellBuf.RowIndex
		Next

		'  Copy Check
		If stCopyRow <> -1 Then Call btnCmdCancel_Click(sender, e)
		For j As System.Int32 = 0 To grdPresetMemory.ColumnCount - 1
			grdPresetMemory.Rows(i).Cells(j).Style.ForeColor = System.Drawing.Color.DodgerBlue

		Next
		' Preset numbers are one-based, so grid row i refreshes preset i + 1 from the device.
		LoadPreset(i + 1)
		stCopyRow = i

		' PasteFlag only ever disables paste, so EscapeFlag must run after it to re-enable both
		' buttons once stCopyRow is set.
		Call PasteFlag()
		Call EscapeFlag()
	End Sub
	Function LoadPreset(pNo As Integer) As Boolean
		Dim ret As Boolean

		' When the connection cannot be opened, control jumps past the load and the function
		' returns False.
		If Not (mOpen()) Then GoTo Err
		LoadCrossPoint(pNo)
		Call mClose()
		ret = True
Err:
		LoadPreset = ret
	End Function

	' *     Cancel  Button Click
	Private Sub btnCmdCancel_Click(sender As Object, e As EventArgs) Handles btnEscape.Click
		If LoadFlag <> 2 Then Exit Sub
		If stCopyRow = -1 Then Exit Sub
		'  Color
		For j As Integer = 0 To grdPresetMemory.ColumnCount - 1
			' The row text goes back to stColor, the colour stored for an unmarked row.
			grdPresetMemory.Rows(stCopyRow).Cells(j).Style.ForeColor = stColor
		Next
		stCopyRow = -1
		Call PasteFlag()
		Call EscapeFlag()
	End Sub


	Private Sub frmCRSListEX32_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
		' Clears the open-task flag that the Load handler set.
		gTaskFlag(TASK_CRSLIST) = False
	End Sub

	Private Sub コピーToolStripMenuItem_Click(sender As Object, e As EventArgs)
		btnCopy.PerformClick()
	End Sub

	Private Sub 貼り付けToolStripMenuItem_Click(sender As Object, e As EventArgs)
		btnPaste.PerformClick()
	End Sub

	Private Sub 解除ToolStripMenuItem_Click(sender As Object, e As EventArgs)
		btnEscape.PerformClick()
	End Sub

	Private Sub 初期化ToolStripMenuItem_Click(sender As Object, e As EventArgs)
		btnDelete.PerformClick()
	End Sub


	Private Sub OK_Button_Click(sender As Object, e As EventArgs)
		If LoadFlag <> 2 Then Exit Sub
		Me.Close()
	End Sub

	Private Sub grdPresetMemory_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
		btnEdit.PerformClick()
	End Sub

	Private Sub grdCRS_CellEnter(sender As Object, e As DataGridViewCellEventArgs) Handles grdPresetMemory.CellEnter
		If LoadFlag <> 2 Then Exit Sub
	End Sub

	Private Sub frmCRSListEX32_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

		Dim j As Integer

		' Stays below 2 while the presets are read and the grid is filled, so grid events raised
		' during filling are ignored.
		LoadFlag = 0

		For j = 0 To stCrossPointMax - 1
			' Reads every preset from 1 to stCrossPointMax.
			LoadCrossPoint(j + 1)
		Next j

		DisplayMe()
		stCopyRow = -1
		Call PasteFlag()
		Call EscapeFlag()

		gTaskFlag(TASK_CRSLIST) = True
		LoadFlag = 2
	End Sub

	' * ここを呼ぶ場合は、あらかじめ、mOpenで bgs8にオープンしているとする。
	Private Function LoadCrossPoint(pNo As Integer) As Boolean
		Dim sRead As String
		Dim sSend As String
		' For preset 5 the command is "@GCM,5"; a reply that does not contain that text counts as
		' a failure and closes the connection.
		sSend = "@GCM," + CStr(pNo)
		sRead = mSendMessage(sSend, True, 3, True, True)
		If InStr(sRead, sSend) = 0 Then
			Call mClose()
			Exit Function
		End If
	End Function

	Private Sub ToolStripMenuItemCopy_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemCopy.Click
		btnCopy.PerformClick()
	End Sub

	Private Sub ToolStripMenuItemPaste_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemPaste.Click
		btnPaste.PerformClick()
	End Sub

	Private Sub ToolStripMenuItemEscape_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemEscape.Click
		btnEscape.PerformClick()
	End Sub

	' *     現在表示しているプリセットの内容を画面に表示
	Private Sub DisplayMe()

		Dim i As Integer
		Dim m As DataGridView

		m = grdPresetMemory

		m.Rows.Clear()

		' Row i shows preset i + 1: its number, ○ or × for its display flag, then its upper and
		' lower names.
		For i = 0 To stCrossPointMax - 1

			' Str puts a leading space before a positive number, which the right alignment below
			' hides.
			m.Rows.Add(Str(i + 1), _
					   IIf(CrossPointTable.GetNameDisplayFlag(i + 1), "○", "×"), _
					   CrossPointTable.GetNameUp(i + 1), _
					   CrossPointTable.GetNameDown(i + 1))

			grdPresetMemory(0, i).Style.Alignment = DataGridViewContentAlignment.MiddleRight
			grdPresetMemory(1, i).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
		Next

		m.Refresh()
		m = Nothing

		' In demo mode or after a timeout, all editing buttons are disabled.
		If stDemoFlag Or gTimeOutFlag Then
			btnCopy.Enabled = False
			btnPaste.Enabled = False
			btnEscape.Enabled = False
			btnDelete.Enabled = False
			btnEdit.Enabled = False
		Else
			btnCopy.Enabled = True
			btnPaste.Enabled = True
			btnEscape.Enabled = True
			btnDelete.Enabled = True
			btnEdit.Enabled = True
		End If

	End Sub

	Private Sub btnEdit_Click(sender As Object, e As EventArgs) Handles btnEdit.Click
		Dim CellBuf As DataGridViewCell
		Dim i As Integer
		Dim j As Integer

		If OKFlag = False Then
			Exit Sub
		End If

		For Each CellBuf In grdPresetMemory.SelectedCells
			' Passes the one-based preset number to the edit dialog; j keeps the scroll position
			' so it can be restored after DisplayMe rebuilds the grid.
			gPresetMemoryNo = CellBuf.RowIndex + 1
			i = CellBuf.RowIndex
			j = grdPresetMemory.FirstDisplayedScrollingRowIndex
		Next

		Try
			With frmCRSEditEX32
				.ShowDialog()
				.Dispose()
			End With
			' The grid is rebuilt after the dialog closes, which resets the selection, so the
			' edited row is selected again and scrolled back into view.
			Call DisplayMe()
			grdPresetMemory.Rows(i).Selected = True
			If Not j = -1 Then
				grdPresetMemory.FirstDisplayedScrollingRowIndex = j
			Else
				grdPresetMemory.FirstDisplayedScrollingRowIndex = i
			End If

			Application.DoEvents()
			For n As Integer = 0 To grdPresetMemory.ColumnCount - 1
				' Marks the edited row in the same colour as a copied row, but stCopyRow is left
				' unchanged.
				grdPresetMemory.Rows(i).Cells(n).Style.ForeColor = System.Drawing.Color.DodgerBlue
			Next
			Call PasteFlag()
			Call EscapeFlag()

		Catch ex As Exception
			' Errors from the dialog or from the grid update are written to the console and not
			' shown to the user.
			Console.Write(ex.Message)
		End Try

	End Sub

	Private Sub ToolStripMenuItemEdit_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemEdit.Click
		btnEdit.PerformClick()
	End Sub

	Private Sub ToolStripMenuItemDelete_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItemDelete.Click
		btnDelete.PerformClick()
	End Sub

	' *     Paste Button Click
	Private Sub btnPaste_Click(sender As Object, e As EventArgs) Handles btnPaste.Click
		Dim CellBuf As DataGridViewCell
		Dim sBuffer(3) As String
		Dim i As System.Int32
		Dim j As System.Int32

		If LoadFlag <> 2 Then Exit Sub
		If stCopyRow = -1 Then Exit Sub

		'Paste Row
		For Each CellBuf In grdPresetMemory.SelectedCells
			i = CellBuf.RowIndex
		Next
		' * Confirm
		If grdPresetMemory.Rows(i).Cells(1).Value <> "" Then
			If MsgBox(My.Resources.STR115, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then Exit Sub
		End If

		' Column 0 is the preset number, so only the flag and the two name columns are copied.
		For j = 1 To grdPresetMemory.ColumnCount - 1
			grdPresetMemory.Rows(i).Cells(j).Value = grdPresetMemory.Rows(stCopyRow).Cells(j).Value
		Next
		'Update
		gCrossPoint(i).Copy(gCrossPoint(stCopyRow))

		CrossPointTable.SetNameDisplayFlag(IIf(grdPresetMemory.Rows(i).Cells(1).Value = "○", True, False), i + 1)
		CrossPointTable.SetNameUp(grdPresetMemory.Rows(i).Cells(2).Value, i + 1)
		CrossPointTable.SetNameDown(grdPresetMemory.Rows(i).Cells(3).Value, i + 1)
		Call mSaveMe()

		'Save Memory
		If (SaveMe(i + 1)) Then
			MsgBox(My.Resources.STR116, MsgBoxStyle.Information)
		End If

		Exit Sub
	End Sub


	' *     Delete Button Click
	Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
		Dim CellBuf As DataGridViewCell
		Dim i As Integer
		Dim j As Integer

		If LoadFlag <> 2 Then Exit Sub

		For Each CellBuf In grdPresetMemory.SelectedCells
			i = CellBuf.RowIndex
			j = grdPresetMemory.FirstDisplayedScrollingColumnIndex
		Next
		If mOpen() = False Then Exit Sub
		If MsgBox(My.Resources.STR034, MsgBoxStyle.Question + MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
			Exit Sub
		End If

		gCrossPoint(i).Clear()

		grdPresetMemory.Rows(i).Cells(1).Value = "○"
		grdPresetMemory.Rows(i).Cells(2).Value = ""
		grdPresetMemory.Rows(i).Cells(3).Value = ""
		CrossPointTable.SetNameDisplayFlag(True, i + 1)
		CrossPointTable.SetNameUp("", i + 1)
		CrossPointTable.SetNameDown(grdPresetMemory.Rows(i).Cells(3).Value, i + 1)
		Call mSaveMe()

		'Save Memory
		If (SaveMe(i + 1)) Then
			MsgBox(My.Resources.STR016, MsgBoxStyle.Information)
		End If

		Call mClose()
	End Sub

	'    Save Memory Data
	Public Function SaveMe(pNo As Integer) As Boolean
		Dim ret As Boolean
		Dim sSend As String
		Dim sBuf As String
		Dim i As Integer
		ret = False

		If mOpen() = False Then Exit Function

		' With stOutputMax 2 and pNo 3, the command becomes "@ECM,3,v0,a0,v1,a1": one video and
		' one audio value for each output.
		sSend = "@ECM," + CStr(pNo)

		For i = 0 To stOutputMax - 1
			sSend += "," + CStr(gCrossPoint(pNo - 1).Video(i)) + "," + CStr(gCrossPoint(pNo - 1).Audio(i))
		Next

		sBuf = mSendMessage(sSend, True, 3, True, True)
		' The save counts only when the device echoes the command text; otherwise the function
		' returns False.
		If InStr(sBuf, sSend) = 0 Then
			Call mClose()
			Exit Function
		End If

		Call mClose()
		ret = True

		SaveMe = ret
	End Function


	Private Sub OK_Button_Click_1(sender As Object, e As EventArgs) Handles OK_Button.Click
		Me.Close()
	End Sub

	Private Sub grdPresetMemory_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPresetMemory.CellDoubleClick
		btnEdit.PerformClick()
	End Sub

	Private Sub grdPresetMemory_Scroll(sender As Object, e As ScrollEventArgs) Handles grdPresetMemory.Scroll
		If LoadFlag <> 2 Then Exit Sub
		' Gives the grid focus again after scrolling, once loading is complete.
		grdPresetMemory.Select()
	End Sub

	'PasteFlag 0=可能が“-1”なら禁止
	Private Sub PasteFlag()
		If stCopyRow = -1 Then
			btnPaste.Enabled = False
		End If
	End Sub

	'Escape 0=解除する為のコピーが無ければ、EscapeとPasteができない
	Private Sub EscapeFlag()
		'Disenable to EscapeButton and PasteButton
		If stCopyRow = -1 Then
			' With nothing copied there is nothing to cancel or paste, so both buttons are turned
			' off.
			btnEscape.Enabled = False
			btnPaste.Enabled = False
			Exit Sub
		End If
		'Enable to EscapeButton and PasteButton
		btnEscape.Enabled = True
		btnPaste.Enabled = True
	End Sub

	Private Sub grdPresetMemory_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdPresetMemory.CellContentClick

	End Sub

	Private Sub btnEdit_KeyDown(sender As Object, e As KeyEventArgs) Handles btnEdit.KeyDown
		OKFlag = False
	End Sub

	Private Sub btnEdit_KeyUp(sender As Object, e As KeyEventArgs) Handles btnEdit.KeyUp
		OKFlag = True
	End Sub
End Class
End Namespace
