Imports TordaFen

Namespace TordaFen
''' <summary>
''' Each method sends one comma-separated command: the tag, then the channel, then the values in
''' parameter order. This code applies no range checks to any value.
''' </summary>
Public Class IXMETOR701AMPOutputImageCommand
    ' *******************INPUT IMAGE COMMAND****************************************************************
    'Input Aspect Ratio
    'command for SLED701A control board
    Public Sub UpdateInputAspectRatioToUnit(ByVal channel As Integer, ByVal aspect As Integer)
        ' For channel 2 with aspect 1 this sends "@SAP,2,1".
        If mSendMessage("@SAP," & channel & "," & aspect, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub
    'Input Aspect Process
    'command for SLED701A control board
    Public Sub UpdateInputAspectProcessToUnit(ByVal channel As Integer, ByVal aspectProcess As Integer)
        If mSendMessage("@SAR," & channel & "," & aspectProcess, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub

    'Overscan
    'command for SLED701A control board
    Public Sub UpdateOverScanToUnit(ByVal channel As Integer, ByVal overscan As Integer)
        If mSendMessage("@SOV," & channel & "," & overscan, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub
    'Input Position by HPosition and VPosition
    'command SLED701A control board
    Public Sub UpdateInputPositionToUnit(ByVal channel As Integer, ByVal hposition As Integer, ByVal vposition As Integer)
        ' Horizontal goes before vertical. Channel 2 with 100 and 50 gives "@SNP,2,100,50".
        If mSendMessage("@SNP," & channel & "," & hposition & "," & vposition, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub

    'Input Size by Horizontal Size and Vertical Size
    'command SLED701A control board
    Public Sub UpdateInputSizeToUnit(ByVal channel As Integer, ByVal hsize As Integer, ByVal vsize As Integer)
        If mSendMessage("@SNS," & channel & "," & hsize & "," & vsize, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub

    'Input Crop with Left, Right, Top and Bottom
    'command SLED701A control board
    Public Sub UpdateInputCropToUnit(ByVal channel As Integer, ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
        ' Fields go out as left, right, top, bottom, so callers must keep that order rather than
        ' left, top, right, bottom. Channel 1 with 10, 20, 5, 0 gives "@SNM,1,10,20,5,0".
        If mSendMessage("@SNM," & channel & "," & left & "," & right & "," & top & "," & bottom, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub
    'command SLED701A control board
    Public Sub UpdateOutputResolutionToUnit(ByVal channel As Integer, ByVal resolution As Integer)
        If mSendMessage("@SOT," & channel & "," & resolution, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub

    'command SLED701A control board
    Public Sub UpdateOutputAspectRatioToUnit(ByVal channel As Integer, ByVal aspect As Integer)
        If mSendMessage("@SUM," & channel & "," & aspect, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub

    Public Sub UpdateOutputPositionToUnit(ByVal channel As Integer, ByVal hposition As Integer, ByVal vposition As Integer)
        If mSendMessage("@SOP," & channel & "," & hposition & "," & vposition, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub
    'Output Size by Horizontal Size and Vertical Size
    'command SLED701A control board
    Public Sub UpdateOutputSizeToUnit(ByVal channel As Integer, ByVal hsize As Integer, ByVal vsize As Integer)
        If mSendMessage("@SOS," & channel & "," & hsize & "," & vsize, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub

    'Output Crop with Left, Right, Top and Bottom
    'command SLED701A control board
    Public Sub UpdateOutputCropToUnit(ByVal channel As Integer, ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer)
        ' Same field order as the input crop: left, right, top, bottom.
        If mSendMessage("@SOM," & channel & "," & left & "," & right & "," & top & "," & bottom, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub

    ' *********************************END OUTPUT IMAGE COMMAND********************************************************

    'command SLED701A control board
    Public Sub UpdateOutputBackgroudColorToUnit(ByVal channel As Integer, ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer)
        ' Red, green and blue follow the channel in that order.
        If mSendMessage("@SBC," & channel & "," & red & "," & green & "," & blue, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub

    'Update Test Pattern 
    'command SLED701AEX Blu-ray

    Public Sub UpdateTestPatternToUnit(ByVal channel As Integer, ByVal testpattern As Integer, ByVal scroll As Integer)
        ' The scroll value comes after the pattern number in the same command.
        If mSendMessage("@STP," & channel & "," & testpattern & "," & scroll, True, 3, True, True) = "" Then
            Exit Sub
        End If
    End Sub
    ' **************************************INITIAL COMMAND************************************************************
    'Initialize the output image pad
    'command SLED701A control board

    Public Sub ExcuteInitializeToOutputImage(ByVal channel As Integer)
        Dim retMsg As String
        ' The reset is confirmed to the user only when the reply contains the "@OAS" tag. An empty
        ' reply, or one without the tag, shows nothing.
        retMsg = mSendMessage("@OAS," & channel, True, 3, True, True)
        If retMsg <> "" Then
            ' InStr is 1-based and returns 0 when the tag is absent, so a match at any position
            ' counts.
            If InStr(retMsg, "@OAS") <> 0 Then
                MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
            End If
        End If
    End Sub
    'Initialize the input image pad
    'command SLED701A control board

    Public Sub ExcuteInitializeToInputImage(ByVal channel As Integer)
        Dim retMsg As String
        ' As with the output reset, the message appears only if the reply contains "@IAS".
        retMsg = mSendMessage("@IAS," & channel, True, 3, True, True)
        If retMsg <> "" Then
            If InStr(retMsg, "@IAS") <> 0 Then
                MsgBox(My.Resources.STR042, MsgBoxStyle.Information)
            End If
        End If
    End Sub
    ' ***************************************END INITIAL COMMAND ***********************************************************

End Class

End Namespace
