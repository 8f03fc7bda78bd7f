' Translates command strings between a channel numbering and the IXMETOR-S series numbering, and
' passes them through unchanged on other models. ConvertSendCommand picks a rule by the
' four-character head and rewrites the channel fields: odd n becomes (n-1)/2+1, and even n becomes
' n/2 plus NAME_SLAVE7_CH4_DOWN. ConvertReceiveCommand either regroups position replies per output
' or maps one switching field back through ConvertSwitchingParameter, which is the inverse
' mapping. Two Select Case tables decide which heads are grouped and how many fields form a group.
Namespace TordaFen
Partial Module Module1

    ''' ***********************************************************************
    ''' <summary>
    ''' 対象コマンド変換コマンド取得処理(IXMETOR-S用）
    ''' </summary>
    ''' 
    ''' <returns> 変換後のコマンドID </returns>
    ''' <param name="command">変換対象のコマンドID</param>
    ''' 
    ''' ***********************************************************************
    Public Function ConvertSendCommand(command As String) As String
        ' On any model other than the S series the command passes through untouched, so every rule
        ' below applies only to S-series units.
        If IsIXMETOR_SSeries() = False Then
            Return command
        End If
        ' Field 0 of the split is the command head, so the loops start at 1 and rewrite only
        ' parameters while the head is rebuilt separately.
        Dim commandList = command.Split(",")
        Dim convertCommand As String = String.Empty

        '出力切り替え系コマンド変換
        If command = "@GSW" Then
            convertCommand = "@GPW"
        ElseIf command.Substring(0, 4) = "@SSW" Then
            convertCommand = "@SPW"
            ' The head is renamed to @SPW and the list is rebuilt; for example "@SSW,a,3,b,4"
            ' gives "@SPW,a,2,b,202", since only even positions from 2 on are channels.
            For i As Integer = 1 To commandList.Length - 1
                Dim param As String = String.Empty
                ' Position 1 and every odd position are copied as they are; positions 2, 4, 6 and
                ' so on hold channel numbers.
                If 1 < i And i Mod 2 = 0 Then
                    Dim num As Integer = CInt(commandList(i))
                    Dim res As Integer = 1
                    ' Odd channels fold into 1, 2, 3 and so on ((3-1)/2+1 = 2), while even
                    ' channels land above NAME_SLAVE7_CH4_DOWN (4/2+200 = 202);
                    ' ConvertSwitchingParameter undoes this.
                    If num Mod 2 = 0 Then
                        '偶数の場合
                        res = (num / 2) + NAME_SLAVE7_CH4_DOWN
                    Else
                        '奇数の場合
                        res = ((num - 1) / 2) + 1
                    End If
                    param = res.ToString
                Else
                    param = commandList(i)
                End If
                convertCommand &= "," & param
            Next
        ElseIf command.Substring(0, 4) = "@SSV" Or command.Substring(0, 4) = "@SSA" Then
            ' @SSV and @SSA keep their own head but use the same even-position channel rule as
            ' @SSW.
            convertCommand = command.Substring(0, 4)
            For i As Integer = 1 To commandList.Length - 1
                Dim param As String = String.Empty
                If 1 < i And i Mod 2 = 0 Then
                    Dim num As Integer = CInt(commandList(i))
                    Dim res As Integer = 1
                    If num Mod 2 = 0 Then
                        '偶数の場合
                        res = (num / 2) + NAME_SLAVE7_CH4_DOWN
                    Else
                        '奇数の場合
                        res = ((num - 1) / 2) + 1
                    End If
                    param = res.ToString
                Else
                    param = commandList(i)
                End If
                convertCommand &= "," & param
            Next
            '画面パラメータの先頭が出力系である場合
        ElseIf IsSubWindowCommand(command) Then
            ' Sub-window commands keep their head and are read as repeating groups whose size
            ' comes from GetSubWindowCommandParameterCount.
            convertCommand = command.Substring(0, 4)
            Dim paramCount As Integer = GetSubWindowCommandParameterCount(command)
            For i As Integer = 1 To commandList.Length - 1
                Dim param As String = String.Empty
                ' Only the first field of each group is a channel: with group size 2,
                ' "@SUM,3,x,4,y" becomes "@SUM,2,x,202,y"; every head IsSubWindowCommand admits
                ' has a nonzero size, so this Mod always has a divisor.
                If (i - 1) Mod paramCount = 0 Then
                    Dim num As Integer = CInt(commandList(i))
                    Dim res As Integer = 1
                    If num Mod 2 = 0 Then
                        '偶数の場合
                        res = (num / 2) + NAME_SLAVE7_CH4_DOWN
                    Else
                        '奇数の場合
                        res = ((num - 1) / 2) + 1
                    End If
                    param = res.ToString
                Else
                    param = commandList(i)
                End If
                convertCommand &= "," & param
            Next
        Else
            convertCommand = command
        End If
        Return convertCommand
    End Function

    ''' ***********************************************************************
    ''' <summary>
    ''' 対象コマンド変換コマンド取得処理(IXMETOR-S用）
    ''' </summary>
    ''' 
    ''' <returns> 変換後のコマンドID </returns>
    ''' <param name="command">変換対象のコマンドID</param>
    ''' 
    ''' ***********************************************************************
    Public Function ConvertReceiveCommand(command As String) As String
        If IsIXMETOR_SSeries() = False Then
            Return command
        End If
        Dim commandList = command.Split(",")
        Dim convertCommand As String = String.Empty
        ' Position-change replies carry all horizontal values first and then all vertical ones;
        ' this branch regroups them per output.
        If IsSubWindowParameterPositionChangeCommand(command) Then
            convertCommand = command.Substring(0, 4)
            ' Half of the fields after the head are horizontal and half are vertical, and each
            ' half is split evenly over stOutputMax outputs.
            Dim outputParameterCount As Double = (commandList.Length - 1) / 2

            '出力ごとのパラメータリスト
            Dim horizontalPositionList As List(Of String) = commandList.Skip(1).Take(outputParameterCount).ToList
            Dim verticalPositionList As List(Of String) = commandList.Skip(outputParameterCount + 1).Take(outputParameterCount).ToList

            '各出力ごとのパラメータ数
            Dim parameterCount As Integer = outputParameterCount / stOutputMax

            '各出力ごとにパラメータを設定していく
            Dim paramCount As Integer = 0
            ' Each output gets its horizontal values and then its vertical ones: with stOutputMax
            ' 2, "@GFF,h1,h2,h3,h4,v1,v2,v3,v4" becomes "@GFF,h1,h2,v1,v2,h3,h4,v3,v4", as
            ' paramCount walks both lists in step.
            For i As Integer = 0 To stOutputMax - 1
                Dim horozontalSubWindowParmList As String = String.Empty
                Dim verticalSubWindowParmList As String = String.Empty
                For j As Integer = 1 To parameterCount
                    horozontalSubWindowParmList &= "," & horizontalPositionList(paramCount)
                    verticalSubWindowParmList &= "," & verticalPositionList(paramCount)
                    paramCount += 1
                Next
                convertCommand &= horozontalSubWindowParmList & verticalSubWindowParmList
            Next
            '切り替えかつ1つの出力しか増えないコマンド
        ElseIf command.Substring(0, 4) = "@GOC" Or command.Substring(0, 4) = "@GAU" Or command.Substring(0, 4) = "@GBT" Or command.Substring(0, 4) = "@GBA" Then
            ' These four replies carry one switching ID in field 1, which is mapped back, and the
            ' rest is copied; with only two fields the result ends in a comma.
            convertCommand = command.Substring(0, 4) '00
            convertCommand &= "," & ConvertSwitchingParameter(CInt(commandList(1))) '01
            convertCommand &= "," & String.Join(",", commandList.Skip(2).ToArray)   '02以降
        Else
            convertCommand = command
        End If
        Return convertCommand
    End Function

    ''' ***********************************************************************
    ''' <summary>
    ''' 画面を分割するタイプのコマンドかチェックする
    ''' </summary>
    ''' 
    ''' <returns> 成否 </returns>
    ''' <param name="command">チェック対象のコマンドID</param>
    ''' 
    ''' ***********************************************************************
    Private Function IsSubWindowCommand(command As String)
        ' These are the heads that ConvertSendCommand treats as groups whose first field is a
        ' channel; each one also needs a group size in GetSubWindowCommandParameterCount.
        Select Case command.Substring(0, 4)
            '共通
            Case "@SBM"
                Return True
                'マルチ
            Case "@ODC", "@GOM", "@GOC", "@GAU", "@GBT", "@GBA"
                Return True
                'プレビュー
            Case "@SAD", "@SAU", "@SOC", "@SOB", "@SOF", "@SBT", "@SBA", "@SPB", "@SGM"
                Return True
                'シングル
            Case "@SOM", "@SOP", "@SOS", "@SUM", "@OAS", "@SFF", "@SFT", "@SMT", "@SBO"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' ***********************************************************************
    ''' <summary>
    ''' 出力ごとにパラメータの並びを変換するタイプのコマンドかチェックする
    ''' </summary>
    ''' 
    ''' <returns> 成否 </returns>
    ''' <param name="command">チェック対象のコマンドID</param>
    ''' 
    ''' ***********************************************************************
    Private Function IsSubWindowParameterPositionChangeCommand(command As String)
        ' These are the heads whose replies get the horizontal-then-vertical regrouping in
        ' ConvertReceiveCommand.
        Select Case command.Substring(0, 4)
            Case "@GFF", "@GFT", "@GMT", "@GOB", "@GGM", "@GBM", "@GBO", "@GOP", "@GOU", "@GOS", "@GUM", "@GPB"
                Return True
            Case Else
                Return False
        End Select
    End Function

    ''' ***********************************************************************
    ''' <summary>
    ''' 切り替えパラメータを変換する
    ''' </summary>
    ''' 
    ''' <returns> 変換後のパラメータ </returns>
    ''' <param name="parameter">変換対象のパラメータ</param>
    ''' 
    ''' ***********************************************************************
    Public Function ConvertSwitchingParameter(parameter As Integer) As String
        ' Off the S series the integer comes back as it is, turned into text by the implicit
        ' return conversion.
        If IsIXMETOR_SSeries() = False Then
            Return parameter
        End If

        ' This reverses the send mapping: values above NAME_SLAVE7_CH4_DOWN are even channels (202
        ' gives 4), and the others are odd (2 gives 3).
        Dim result As String

        'stSlave構造体に格納されている切り替えIDを格納
        If parameter > NAME_SLAVE7_CH4_DOWN Then
            'スレーブ7（CH4)以降
            result = ((parameter - NAME_SLAVE7_CH4_DOWN) * 2).ToString '切り替え系以外のコマンドに出力枚数分の値を加算(スレーブ7CH4より後のparameterでは2)
        Else
            '基本台
            result = ((parameter - 1) * 2 + 1).ToString '同上(スレーブ7CH4までは1)
        End If

        Return result
    End Function

    ''' ***********************************************************************
    ''' <summary>
    ''' パラメータの数を取得する
    ''' </summary>
    ''' 
    ''' <returns> パラメータの数 </returns>
    ''' <param name="command">チェック対象のコマンドID</param>
    ''' 
    ''' ***********************************************************************
    Private Function GetSubWindowCommandParameterCount(command As String) As Integer
        ' This is the number of fields in one repeating group for ConvertSendCommand; the first
        ' field of each group is the one converted.
        Select Case command.Substring(0, 4)
            Case "@OAS", "@ODC", "@GOM", "@GOC", "@GAU", "@GBT", "@GBA"
                Return 1
            Case "@SUM", "@SBO", "@SFF", "@SFT", "@SMT", "@SOB", "@SGM", "@SBM", "@SPB", "@SAD"
                Return 2
            Case "@SOP", "@SOS", "@SBT", "@SBA"
                Return 3
            Case "@SOC"
                Return 4
            Case "@SOM"
                Return 5
            Case "@SAU", "@SOF"
                ' For these heads a group is one field longer than stInputMax.
                Return stInputMax + 1
            Case Else
                Return 0
        End Select
    End Function

    ''' ***********************************************************************
    ''' <summary>
    ''' アルファベットを数値に変換する
    ''' </summary>
    ''' 
    ''' <returns>変換後の整数</returns>
    ''' <param name="alphabet">対象のアルファベット</param>
    ''' 
    ''' ***********************************************************************
    Public Function ConvertAlphabetToInteger(alphabet As Char) As Integer
        ' Subtracts 64 from the character code, so "A" (65) gives 1 and "Z" gives 26; other
        ' characters are not rejected.
        Return Convert.ToInt32(alphabet) - 64
    End Function
End Module
End Namespace
