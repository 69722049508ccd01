''' <summary>
''' Edits generator AC-voltage settings held in the shared IndataConfig array: ReadValue copies
''' array entries into the controls, and WriteValue copies control values back. Reads happen on Load
''' and when the form becomes visible with ReadValueFlag set. Writes happen on close and when the
''' form becomes visible with ReadValueFlag clear. NewConfigFlag makes ReadValue reapply the labels
''' and makes the next WriteValue skip its copy once. Check boxes enable their panels, and
''' value-change handlers show each percentage together with its voltage relative to the rated
''' value.
''' </summary>
Public Class Frm_ACVolt

    Private Sub Frm_ACVolt_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Closing copies the edited values back, so any change made on the form reaches IndataConfig
    ''' without a separate save step.
    ''' </summary>
    Private Sub Frm_ACVolt_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Labels are set before values are loaded, so the controls already carry their captions when
    ''' the values arrive.
    ''' </summary>
    Private Sub Frm_ACVolt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Call initUI()
        Call ReadValue()
    End Sub

    Private Sub initUI()
        Call Linguister()
    End Sub

    Private Sub ReadValue()
        ' With NewConfigFlag set, the labels are reapplied before loading.
        If NewConfigFlag = True Then initUI()
        Try
             With Me
                .EditConfig_10.CValue = IndataConfig(ConfigArrayIndex.Gen_VoltageRating)

                ' Only a stored 1 checks the box; 0 or any other value leaves it unchecked.
                .CheckBox4.Checked = IIf(IndataConfig(ConfigArrayIndex.GenVolt_PTFitted) = 1, True, False)
                .EditConfig_13.CValue = IndataConfig(ConfigArrayIndex.GenVolt_PTPrimary)
                .EditConfig_14.CValue = IndataConfig(ConfigArrayIndex.GenVolt_PTSecondary)

                .CheckBox1.Checked = IIf(IndataConfig(ConfigArrayIndex.GenVolt_OverVoltSetPoint) = 1, True, False)
                .EditConfig_1.CValue = IndataConfig(ConfigArrayIndex.GenVolt_OverVoltSetValue)
                .EditConfig_2.CValue = IndataConfig(ConfigArrayIndex.GenVolt_OverVoltReturnValue)

                .CheckBox2.Checked = IIf(IndataConfig(ConfigArrayIndex.GenVolt_UnderVoltSetPoint) = 1, True, False)
                .EditConfig_4.CValue = IndataConfig(ConfigArrayIndex.GenVolt_UnderVoltSetValue)
                .EditConfig_5.CValue = IndataConfig(ConfigArrayIndex.GenVolt_UnderVoltReturnValue)

            End With

        Catch ex As Exception
            ' Any exception stops the load at the failing control; controls filled before it keep
            ' their new values.
            MsgBox(Me.Text & " - " & "ReadValue() Error!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        ' While NewConfigFlag is set, one write is skipped and the flag is cleared, so
        ' IndataConfig keeps its contents this time and later writes go through.
        If NewConfigFlag = True Then
            NewConfigFlag = False
            Exit Sub
        End If

        Try
             With Me
                ' If a conversion to UInt16 fails, for example on a value outside 0 to 65535, the
                ' Catch shows a message. Entries already assigned above it keep their new values.
                IndataConfig(ConfigArrayIndex.Gen_VoltageRating) = CType(.EditConfig_10.CValue, UInt16)
                ' Check boxes are stored as 1 when checked and 0 otherwise, which matches the = 1
                ' test in ReadValue.
                IndataConfig(ConfigArrayIndex.GenVolt_PTFitted) = IIf(.CheckBox4.Checked = True, 1, 0)
                IndataConfig(ConfigArrayIndex.GenVolt_PTPrimary) = CType(.EditConfig_13.CValue, UInt16)
                IndataConfig(ConfigArrayIndex.GenVolt_PTSecondary) = CType(.EditConfig_14.CValue, UInt16)

                IndataConfig(ConfigArrayIndex.GenVolt_OverVoltSetPoint) = IIf(.CheckBox1.Checked = True, 1, 0)
                IndataConfig(ConfigArrayIndex.GenVolt_OverVoltSetValue) = CType(.EditConfig_1.CValue, UInt16)
                IndataConfig(ConfigArrayIndex.GenVolt_OverVoltReturnValue) = CType(.EditConfig_2.CValue, UInt16)

                IndataConfig(ConfigArrayIndex.GenVolt_UnderVoltSetPoint) = IIf(.CheckBox2.Checked = True, 1, 0)
                IndataConfig(ConfigArrayIndex.GenVolt_UnderVoltSetValue) = CType(.EditConfig_4.CValue, UInt16)
                IndataConfig(ConfigArrayIndex.GenVolt_UnderVoltReturnValue) = CType(.EditConfig_5.CValue, UInt16)
            End With
        Catch ex As Exception
            MsgBox(Me.Text & " - " & "WriteValue() Error!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Checked is set in ReadValue, but CheckedChanged fires only when the state actually
        ' changes, so the panel follows the loaded value only in that case.
        Panel3.Enabled = CheckBox1.Checked
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel4.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Also runs when EditConfig_13 changes, though it refreshes only EditConfig_1's text.
    ''' </summary>
    Private Sub EditConfig_1_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_1.CValueChange, EditConfig_13.CValueChange
        ' Integer division drops the remainder: 105 with a rating of 415 gives 43575 \ 100 = 435,
        ' so the text reads "105%(435V)".
        EditConfig_1.CView = CStr(EditConfig_1.CValue) + "%(" + CStr(EditConfig_1.CValue * EditConfig_10.CValue \ 100) + "V)"
    End Sub

    ''' <summary>
    ''' Also runs on EditConfig_14 and EditConfig_5 changes, but rebuilds only EditConfig_2's text.
    ''' </summary>
    Private Sub EditConfig_2_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_2.CValueChange, EditConfig_14.CValueChange, EditConfig_5.CValueChange
        EditConfig_2.CView = CStr(EditConfig_2.CValue) + "%(" + CStr(EditConfig_2.CValue * EditConfig_10.CValue \ 100) + "V)"
    End Sub

    Private Sub EditConfig_4_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_4.CValueChange
        EditConfig_4.CView = CStr(EditConfig_4.CValue) + "%(" + CStr(EditConfig_4.CValue * EditConfig_10.CValue \ 100) + "V)"
    End Sub

    Private Sub EditConfig_5_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_5.CValueChange
        EditConfig_5.CView = CStr(EditConfig_5.CValue) + "%(" + CStr(EditConfig_5.CValue * EditConfig_10.CValue \ 100) + "V)"
    End Sub

    ''' <summary>
    ''' Every displayed voltage depends on the rating, so all four texts are rebuilt: with 110 and
    ''' 400 the first reads "110%(440V)".
    ''' </summary>
    Private Sub EditConfig_10_CValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles EditConfig_10.CValueChange
        EditConfig_1.CView = CStr(EditConfig_1.CValue) + "%(" + CStr(EditConfig_1.CValue * EditConfig_10.CValue \ 100) + "V)"
        EditConfig_2.CView = CStr(EditConfig_2.CValue) + "%(" + CStr(EditConfig_2.CValue * EditConfig_10.CValue \ 100) + "V)"
        EditConfig_4.CView = CStr(EditConfig_4.CValue) + "%(" + CStr(EditConfig_4.CValue * EditConfig_10.CValue \ 100) + "V)"
        EditConfig_5.CView = CStr(EditConfig_5.CValue) + "%(" + CStr(EditConfig_5.CValue * EditConfig_10.CValue \ 100) + "V)"
    End Sub

    ''' <summary>
    ''' 语言 言語 Language
    ''' 中（简、繁）、英
    ''' </summary>
    Private Sub Linguister()
        ' Any LanguageSoft value other than the two Chinese entries falls through to the English
        ' captions.
        If Language.简体中文 = LanguageSoft Then
            GroupBox1.Text = "交流电压"
            EditConfig_10.CName = "额定电压"
            CheckBox4.Text = "电压互感器"
            EditConfig_13.CName = "初级"
            EditConfig_14.CName = "次级"

            CheckBox1.Text = "过压警告"
            EditConfig_1.CName = "设置值"
            EditConfig_2.CName = "返回值"

            CheckBox2.Text = "欠压警告"
            EditConfig_4.CName = "设置值"
            EditConfig_5.CName = "返回值"

        ElseIf Language.繁体中文 = LanguageSoft Then
            GroupBox1.Text = "交流電壓"
            EditConfig_10.CName = "額定電壓"
            CheckBox4.Text = "電壓互感器"
            EditConfig_13.CName = "初級"
            EditConfig_14.CName = "次級"

            CheckBox1.Text = "過壓警告"
            EditConfig_1.CName = "設置值"
            EditConfig_2.CName = "返回值"

            CheckBox2.Text = "欠壓警告"
            EditConfig_4.CName = "設置值"
            EditConfig_5.CName = "返回值"
        Else
            GroupBox1.Text = "AC Generator Supply Voltage"
            EditConfig_10.CName = "Rated Voltage"

            CheckBox1.Text = "Over Volt Set"
            EditConfig_1.CName = "Set Value"
            EditConfig_2.CName = "Return"

            CheckBox4.Text = "PT Fitted"
            EditConfig_13.CName = "PT Primary"
            EditConfig_14.CName = "PT Secondary"

            CheckBox2.Text = "Under Volt Set"
            EditConfig_4.CName = "Set Value"
            EditConfig_5.CName = "Return"

        End If
    End Sub

    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Panel6.Enabled = CheckBox4.Checked
    End Sub

    ''' <summary>
    ''' Only becoming visible acts; hiding does nothing. ReadValueFlag decides whether showing the
    ''' form reloads it from IndataConfig or stores the current control values into it.
    ''' </summary>
    Private Sub Frm_ACVolt_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            If ReadValueFlag Then
                Call ReadValue()
            Else
                Call WriteValue()
            End If
        End If
    End Sub

End Class
