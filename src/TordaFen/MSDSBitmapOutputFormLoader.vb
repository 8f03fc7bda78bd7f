' Load sets up the bitmap output form, but only when IsIXMETOR_SSeries reports true. It queries
' the unit and binds the form's named buttons and picture boxes into its private two-dimensional
' arrays, which it reaches through reflection. Only registered bitmaps stay enabled, and each
' output's current status is highlighted. It then trims and retitles the tabs and sets the form's
' private LoadFlag. DisplayMe must run after InitBitmapOnPictureBoxes, because it reads the
' wPicBox entries that method fills.
Imports System.Windows.Forms.Control
Imports System.Reflection
Imports System.Text.RegularExpressions

Namespace TordaFen

Public Class MSDSBitmapOutputFormLoader
    Public Shared Sub Load(form As frmBmpOutput)


        If IsIXMETOR_SSeries() Then
            '------------------ここからMSDSシリーズの処理--------------------
            GetParametersFromUnit()
            InitBitmapOnButtons(form)
            InitBitmapOnPictureBoxes(form)

            DisplayMe(form) ' ここで描く

            'タブページを削除　TordaFenのTabPage7は削除
            form.TabControl1.TabPages.RemoveAt(7)
            ' Pages are removed from the highest index down, so each earlier removal does not
            ' shift the indices still to be removed. This leaves pages 0 to 3.
            form.TabControl1.TabPages.RemoveAt(6)
            form.TabControl1.TabPages.RemoveAt(5)
            form.TabControl1.TabPages.RemoveAt(4)

            ' With a single output only pages 0 and 1 remain, which are one Main/PinP pair.
            If stOutputMax < 2 Then
                form.TabControl1.TabPages.RemoveAt(3)
                form.TabControl1.TabPages.RemoveAt(2)
            End If

            'タブページにタイトルを付ける　"Main1" "PinP1" "Main2" "PinP2"
            For i = 1 To stOutputMax
                ' Each output owns two adjacent pages. For example, i=2 gives MainNum 2 and
                ' PinPNum 3.
                Dim MainNum As Integer = (i - 1) * 2
                Dim PinPNum As Integer = (i - 1) * 2 + 1

                ' The first pair gets no suffix ("Main", "PinP"), and i=2 gives "Main2" and
                ' "PinP2".
                Dim num As String = IIf(i <> 1, i.ToString, String.Empty)

                form.TabControl1.TabPages.Item(MainNum).Text = "Main" & num
                form.TabControl1.TabPages.Item(PinPNum).Text = "PinP" & num
            Next

            SetPrivateField(form, "LoadFlag", 2)
            gTaskFlag(TASK_BMPDISP) = True

        End If


    End Sub

    Private Shared Sub DisplayMe(form As frmBmpOutput)
        Dim box(,) As PictureBox = GetPrivateField(form, "wPicBox")

        ' Rows run over stOutputMax*2 entries, and columns 0 to 4 cover every pattern slot.
        For Output As Integer = 0 To (stOutputMax * 2 - 1) Step 1
            For p = 0 To 4 Step 1
                box(Output, p).BackColor = Color.Gray
            Next p
        Next Output

        For Output As Integer = 0 To (stOutputMax * 2 - 1) Step 1
            ' The Status value is used directly as the column index, so it must lie in 0 to 4.
            box(Output, gBitmapConfig(Output, 0).Status).BackColor = Color.Blue
        Next Output

    End Sub

    Public Shared Sub GetParametersFromUnit()
        Dim reply As String '本体からのデータ

        ' The commands are sent in a fixed order. Each one is sent only if the previous reply was
        ' non-empty, so the first empty reply ends the chain.
        reply = mSendMessage("@GBD", True, 3, True, True)
        If reply <> "" Then
            reply = mSendMessage("@GBV", True, 3, True, True)
            If reply <> "" Then

                reply = mSendMessage("@GBY", True, 3, True, True)
                If reply <> "" Then

                    reply = mSendMessage("@GBM", True, 3, False, True)
                    If reply <> "" Then


                    End If
                End If
            End If
        End If

    End Sub

    Public Shared Sub InitBitmapOnButtons(form As frmBmpOutput)

        ' The pattern is not anchored and allows one digit after "On"; for example, btn12On3
        ' matches.
        Dim reg As New Regex("btn[0-9]+On[0-9]")

        Dim button(,) As Button = GetPrivateField(form, "wButton")

        For Each item In form.GetInnerControllAll
            If reg.IsMatch(item.Name) Then
                'キャプチャ
                Dim rgxIntInControl As New Regex("[0-9]+")
                Dim collInt As MatchCollection = rgxIntInControl.Matches(item.Name)
                'インデックス処理 0始まり
                Dim btnNum As Integer = CInt(collInt(0).Value)
                Dim patNum As Integer = CInt(collInt(1).Value)

                button(btnNum - 1, patNum) = item
            End If
        Next

        'BMPのボタンは全てDisabledにする
        For Output As Integer = 0 To stOutputMax * 2 - 1
            ' Only columns 1 to 4 are disabled, and column 0 keeps its designer state.
            For sw = 1 To 4
                button(Output, sw).Enabled = False
            Next
        Next

        'BMPが登録してあればEnableにする
        For Output As Integer = 0 To (stOutputMax * 2 - 1)
            For j = 0 To GBDCount - 1
                ' Registration slot j maps to column j+1 for every output alike.
                If BitmapRegistedStatus(j) = 1 Then
                    button(Output, j + 1).Enabled = True
                End If
            Next
        Next

    End Sub

    Public Shared Sub InitBitmapOnPictureBoxes(form As frmBmpOutput)

        Dim reg As New Regex("pic[0-9]+Bmp[0-9]")

        Dim box(,) As PictureBox = GetPrivateField(form, "wPicBox")

        For Each item In form.GetInnerControllAll
            If reg.IsMatch(item.Name) Then
                'キャプチャ
                Dim rgxIntInControl As New Regex("[0-9]+")
                Dim collInt As MatchCollection = rgxIntInControl.Matches(item.Name)
                'インデックス処理 0始まり
                Dim picNum As Integer = CInt(collInt(0).Value)
                Dim patNum As Integer = CInt(collInt(1).Value)

                ' Picture boxes use the same naming scheme: pic2Bmp3 is stored at box(1,3).
                box(picNum - 1, patNum) = item
            End If
        Next

        'BMPのピクチャボックスは全てDisabledにする
        For Output As Integer = 0 To stOutputMax * 2 - 1
            For sw = 1 To 4
                box(Output, sw).Enabled = False
            Next
        Next

        'BMPが登録してあればEnableにする
        For Output As Integer = 0 To (stOutputMax * 2 - 1)
            For j = 0 To GBDCount - 1
                If BitmapRegistedStatus(j) = 1 Then
                    box(Output, j + 1).Enabled = True
                End If
            Next
        Next

    End Sub

    Private Shared Sub SetPrivateField(form As frmBmpOutput, name As String, value As Object)
        Dim t As Type = GetType(frmBmpOutput)
        ' If no private instance field has this name, GetField returns Nothing and the SetValue
        ' call throws.
        t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, value)
    End Sub

    ''' <summary>
    ''' No return type is declared, so the result is Object and callers rely on late-bound
    ''' conversion to their typed arrays.
    ''' </summary>
    Private Shared Function GetPrivateField(form As frmBmpOutput, name As String)
        Dim t As Type = GetType(frmBmpOutput)
        '全てのPrivateフィールドを調べたいだけ
        Dim fields As FieldInfo() = t.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
        ' Every private instance field name is written to the console before the requested field
        ' is read.
        For Each f As FieldInfo In fields
            System.Console.WriteLine(f.Name)
        Next
        Return t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
    End Function

End Class

End Namespace
