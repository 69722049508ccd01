''' <summary>
''' A settings form that binds twenty combo boxes to the shared IndataConfig array, with box N read
''' from and written to slot 157+N, so ComboBox1 maps to 158 and ComboBox20 to 177. Odd boxes list
''' OutputAv options chosen only by language, and even boxes list Output options chosen by both
''' ModName (HAT780 or not) and language. On load the lists are built and then filled from
''' IndataConfig, and on close the selections are written back. Each time the form becomes visible,
''' Define.ReadValueFlag decides whether to read or write. Define.NewConfigFlag makes the next read
''' rebuild the lists and makes the next write skip once and clear the flag.
''' </summary>
Public Class Frm_Output

    Private Sub Frm_Output_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Closing saves the current selections into IndataConfig, unless WriteValue's NewConfigFlag
    ''' branch skips the write.
    ''' </summary>
    Private Sub Frm_Output_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' initUI must run before ReadValue, because setting SelectedIndex on a box with no items
    ''' throws, and ReadValue's Catch would then show its error message.
    ''' </summary>
    Private Sub Frm_Output_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initUI()
        ReadValue()
    End Sub

    Private Sub initUI()
        Dim str As String()
        ' A second call (ReadValue with NewConfigFlag set) fills the lists anew.
        For Each box As ComboBox In New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8, ComboBox9, ComboBox10, _
                                                    ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15, ComboBox16, ComboBox17, ComboBox18, ComboBox19, ComboBox20}
            box.Items.Clear()
        Next
        ' The model check sets Panel5, 6, 7 and 10 visible only for HAT780 and picks the matching
        ' option list for the even boxes.
        If ModName = ContrName_HAT780 Then  '/*HAT780*/ 
            Panel5.Visible = True
            Panel6.Visible = True
            Panel7.Visible = True
            Panel10.Visible = True

            ' Any language setting other than simplified or traditional Chinese falls through to
            ' the English list.
            If Define.LanguageSoft = Language.简体中文 Then
                str = Parameter.Output_780_C
            ElseIf Define.LanguageSoft = Language.繁体中文 Then
                str = Parameter.Output_780_TW
            Else
                str = Parameter.Output_780_E
            End If
        Else
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False
            Panel10.Visible = False
            If Define.LanguageSoft = Language.简体中文 Then
                str = Parameter.Output_C
            ElseIf Define.LanguageSoft = Language.繁体中文 Then
                str = Parameter.Output_TW
            Else
                str = Parameter.Output_E
            End If
        End If
        ' All ten even boxes get the same array, so a stored index means the same option in each
        ' of them.
        ComboBox2.Items.AddRange(str)
        ComboBox4.Items.AddRange(str)
        ComboBox6.Items.AddRange(str)
        ComboBox8.Items.AddRange(str)
        ComboBox10.Items.AddRange(str)
        ComboBox12.Items.AddRange(str)
        ComboBox14.Items.AddRange(str)
        ComboBox16.Items.AddRange(str)
        ComboBox18.Items.AddRange(str)
        ComboBox20.Items.AddRange(str)

        ' The caption and the odd boxes' option list come from the same language branch, so both
        ' always change together.
        If Define.LanguageSoft = Language.简体中文 Then
            GroupBox3.Text = "模块继电器输出(无源输出)"
            ComboBox1.Items.AddRange(Parameter.OutputAv_C)
            ComboBox3.Items.AddRange(Parameter.OutputAv_C)
            ComboBox5.Items.AddRange(Parameter.OutputAv_C)
            ComboBox7.Items.AddRange(Parameter.OutputAv_C)
            ComboBox9.Items.AddRange(Parameter.OutputAv_C)
            ComboBox11.Items.AddRange(Parameter.OutputAv_C)
            ComboBox13.Items.AddRange(Parameter.OutputAv_C)
            ComboBox15.Items.AddRange(Parameter.OutputAv_C)
            ComboBox17.Items.AddRange(Parameter.OutputAv_C)
            ComboBox19.Items.AddRange(Parameter.OutputAv_C)
        ElseIf Define.LanguageSoft = Language.繁体中文 Then
            GroupBox3.Text = "模塊繼電器輸出(無源輸出)"
            ComboBox1.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox3.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox5.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox7.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox9.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox11.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox13.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox15.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox17.Items.AddRange(Parameter.OutputAv_TW)
            ComboBox19.Items.AddRange(Parameter.OutputAv_TW)
        Else
            GroupBox3.Text = "Relay Output(Volts Free)"
            ComboBox1.Items.AddRange(Parameter.OutputAv_E)
            ComboBox3.Items.AddRange(Parameter.OutputAv_E)
            ComboBox5.Items.AddRange(Parameter.OutputAv_E)
            ComboBox7.Items.AddRange(Parameter.OutputAv_E)
            ComboBox9.Items.AddRange(Parameter.OutputAv_E)
            ComboBox11.Items.AddRange(Parameter.OutputAv_E)
            ComboBox13.Items.AddRange(Parameter.OutputAv_E)
            ComboBox15.Items.AddRange(Parameter.OutputAv_E)
            ComboBox17.Items.AddRange(Parameter.OutputAv_E)
            ComboBox19.Items.AddRange(Parameter.OutputAv_E)
        End If

        ' These calls run after every list is filled, so each of the twenty boxes is handled with
        ' its final items.
        SetCombobox_DroplistWidth(ComboBox1)
        SetCombobox_DroplistWidth(ComboBox2)
        SetCombobox_DroplistWidth(ComboBox3)
        SetCombobox_DroplistWidth(ComboBox4)
        SetCombobox_DroplistWidth(ComboBox5)
        SetCombobox_DroplistWidth(ComboBox6)
        SetCombobox_DroplistWidth(ComboBox7)
        SetCombobox_DroplistWidth(ComboBox8)
        SetCombobox_DroplistWidth(ComboBox9)
        SetCombobox_DroplistWidth(ComboBox10)
        SetCombobox_DroplistWidth(ComboBox11)
        SetCombobox_DroplistWidth(ComboBox12)
        SetCombobox_DroplistWidth(ComboBox13)
        SetCombobox_DroplistWidth(ComboBox14)
        SetCombobox_DroplistWidth(ComboBox15)
        SetCombobox_DroplistWidth(ComboBox16)
        SetCombobox_DroplistWidth(ComboBox17)
        SetCombobox_DroplistWidth(ComboBox18)
        SetCombobox_DroplistWidth(ComboBox19)
        SetCombobox_DroplistWidth(ComboBox20)

    End Sub


    ''' <summary>
    ''' Copies IndataConfig(158) through IndataConfig(177) into ComboBox1 through ComboBox20, in
    ''' that order.
    ''' </summary>
    Private Sub ReadValue()
        ' When a new configuration is flagged, the lists are cleared and rebuilt first. This drops
        ' the old selections before the stored indices are applied.
        If Define.NewConfigFlag Then
            initUI()
        End If

        ' A single Try covers all twenty assignments. If a stored value is outside a box's list
        ' (for example 7 when that box has 5 items), the assignment throws, boxes after it keep
        ' their old selection, boxes before it are already updated, and one message is shown.
        Try
            ComboBox1.SelectedIndex = IndataConfig(158)
            ComboBox2.SelectedIndex = IndataConfig(159)
            ComboBox3.SelectedIndex = IndataConfig(160)
            ComboBox4.SelectedIndex = IndataConfig(161)
            ComboBox5.SelectedIndex = IndataConfig(162)
            ComboBox6.SelectedIndex = IndataConfig(163)
            ComboBox7.SelectedIndex = IndataConfig(164)
            ComboBox8.SelectedIndex = IndataConfig(165)
            ComboBox9.SelectedIndex = IndataConfig(166)
            ComboBox10.SelectedIndex = IndataConfig(167)
            ComboBox11.SelectedIndex = IndataConfig(168)
            ComboBox12.SelectedIndex = IndataConfig(169)
            ComboBox13.SelectedIndex = IndataConfig(170)
            ComboBox14.SelectedIndex = IndataConfig(171)
            ComboBox15.SelectedIndex = IndataConfig(172)
            ComboBox16.SelectedIndex = IndataConfig(173)
            ComboBox17.SelectedIndex = IndataConfig(174)
            ComboBox18.SelectedIndex = IndataConfig(175)
            ComboBox19.SelectedIndex = IndataConfig(176)
            ComboBox20.SelectedIndex = IndataConfig(177)
        Catch ex As Exception
            MsgBox(Me.Text & " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors ReadValue, writing each box's SelectedIndex into the same IndataConfig slot that
    ''' ReadValue reads from.
    ''' </summary>
    Private Sub WriteValue()
        ' While NewConfigFlag is set, the write is skipped once and the flag is cleared. This
        ' leaves the newly loaded IndataConfig values untouched by the boxes' current selections,
        ' and the next call writes normally.
        If Define.NewConfigFlag Then
            Define.NewConfigFlag = False
        Else
            ' A box with no selection has SelectedIndex -1, and converting -1 to UInt16 throws
            ' OverflowException. The write then stops at that box, with earlier slots already
            ' stored.
            Try
                IndataConfig(158) = CType(ComboBox1.SelectedIndex, UInt16)
                IndataConfig(159) = CType(ComboBox2.SelectedIndex, UInt16)
                IndataConfig(160) = CType(ComboBox3.SelectedIndex, UInt16)
                IndataConfig(161) = CType(ComboBox4.SelectedIndex, UInt16)
                IndataConfig(162) = CType(ComboBox5.SelectedIndex, UInt16)
                IndataConfig(163) = CType(ComboBox6.SelectedIndex, UInt16)
                IndataConfig(164) = CType(ComboBox7.SelectedIndex, UInt16)
                IndataConfig(165) = CType(ComboBox8.SelectedIndex, UInt16)
                IndataConfig(166) = CType(ComboBox9.SelectedIndex, UInt16)
                IndataConfig(167) = CType(ComboBox10.SelectedIndex, UInt16)
                IndataConfig(168) = CType(ComboBox11.SelectedIndex, UInt16)
                IndataConfig(169) = CType(ComboBox12.SelectedIndex, UInt16)
                IndataConfig(170) = CType(ComboBox13.SelectedIndex, UInt16)
                IndataConfig(171) = CType(ComboBox14.SelectedIndex, UInt16)
                IndataConfig(172) = CType(ComboBox15.SelectedIndex, UInt16)
                IndataConfig(173) = CType(ComboBox16.SelectedIndex, UInt16)
                IndataConfig(174) = CType(ComboBox17.SelectedIndex, UInt16)
                IndataConfig(175) = CType(ComboBox18.SelectedIndex, UInt16)
                IndataConfig(176) = CType(ComboBox19.SelectedIndex, UInt16)
                IndataConfig(177) = CType(ComboBox20.SelectedIndex, UInt16)
            Catch ex As Exception
                MsgBox(Me.Text & " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Hiding the form does nothing here. On becoming visible, a set ReadValueFlag refreshes the
    ''' boxes from IndataConfig, and a clear one saves the boxes into it.
    ''' </summary>
    Private Sub Frm_Output_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then
            If Define.ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If

    End Sub
End Class
