' Hides controls according to the product model. Only S-series models get a hiddener. It hides the
' wipe-color label and GroupBox14 when the form is the video output form. The result is True only
' if at least one control was hidden.
Namespace TordaFen
Class ProductModelControlHiddener
    Implements IControlHiddener
    Public Function Hidden(ByRef form As Form) As Boolean Implements IControlHiddener.Hidden
        Dim Hiddener As IControlHiddener = Nothing

        If IsIXMETOR_SSeries() Then
            Hiddener = New IXMETOR_SSeriesControlHiddener

        Else
            ' Other models hide nothing and report False.
            Return False
        End If

        Return Hiddener.Hidden(form)


    End Function
End Class

Class IXMETOR_SSeriesControlHiddener
    Implements IControlHiddener

    Public Function Hidden(ByRef form As Form) As Boolean Implements IControlHiddener.Hidden
        If TypeOf form Is IXMETOR701AMPVideoOutputForm Then
            ' For any other form type, Hidden keeps its default value of False.
            Hidden = HiddenToControlsVideoOutputForm(form)
        End If

    End Function

    Private Function HiddenToControlsVideoOutputForm(ByRef form As Form) As Boolean
        For Each ctrl In form.GetInnerControllAll

            ' Matches by Name text across every control GetInnerControllAll returns, so any
            ' control with one of these names is hidden.
            Dim IsMatch As Boolean = ((ctrl.Name = NameOf(IXMETOR701AMPOutputSettingPanel.lblWipEffectColor) Or
                ctrl.Name = NameOf(IXMETOR701AMPOutputSettingPanel.GroupBox14)))

            If IsMatch Then
                ctrl.Visible = False
                ' Once set, this stays True for the rest of the loop.
                HiddenToControlsVideoOutputForm = True
            End If
        Next

    End Function
End Class

End Namespace
