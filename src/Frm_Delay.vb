Imports System.Windows.Forms
Public Class Frm_Delay

    Private Sub Frm_Delay_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged

    End Sub

    ''' <summary>
    ''' Closing the form always pushes the four edited values back into IndataConfig, subject to the
    ''' NewConfigFlag rule in WriteValue.
    ''' </summary>
    Private Sub Frm_Delay_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    ''' <summary>
    ''' Captions are set before values are read, so the fields are labelled when first filled.
    ''' </summary>
    Private Sub Frm_Delay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        initUI()
        ReadValue()
    End Sub

    Private Sub initUI()
        Linguister()
    End Sub

    Private Sub ReadValue()
        ' When NewConfigFlag is set, the captions are refreshed before the values are reloaded.
        If NewConfigFlag Then
            initUI()
        End If
        Try
            ' Copies entries 0 to 3 of IndataConfig into the four fields, so the array needs at
            ' least four entries; a shorter or missing array ends in the error message.
            EditConfig_1.CValue = IndataConfig(0)
            EditConfig_2.CValue = IndataConfig(1)
            EditConfig_3.CValue = IndataConfig(2)
            EditConfig_4.CValue = IndataConfig(3)
        Catch ex As Exception
            MsgBox(Me.Text + " - ReadValue() Error!", MsgBoxStyle.Information, "提示")
        End Try
    End Sub

    Private Sub WriteValue()
        ' While NewConfigFlag is set, one write is skipped and the flag is cleared, so the next
        ' write goes through.
        If NewConfigFlag Then
            NewConfigFlag = False
        Else
            Try
                ' CUShort throws for a value outside 0 to 65535, such as 70000. Entries assigned
                ' before the failing one stay changed.
                IndataConfig(0) = CUShort(EditConfig_1.CValue)
                IndataConfig(1) = CUShort(EditConfig_2.CValue)
                IndataConfig(2) = CUShort(EditConfig_3.CValue)
                IndataConfig(3) = CUShort(EditConfig_4.CValue)
            Catch ex As Exception
                MsgBox(Me.Text + " - WriteValue() Error!", MsgBoxStyle.Information, "提示")
            End Try
        End If
    End Sub

    Private Sub Linguister()
        ' Any language other than the two Chinese ones gets the English captions.
        If LanguageSoft = Language.简体中文 Then
            GroupBox1.Text = "交流电延时"
            EditConfig_1.CName = "S1电压正常延时"
            EditConfig_2.CName = "S1电压异常延时"
            EditConfig_3.CName = "S2电压正常延时"
            EditConfig_4.CName = "S2电压异常延时"
        ElseIf LanguageSoft = Language.繁体中文 Then
            GroupBox1.Text = "交流電延時"
            EditConfig_1.CName = "S1電壓正常延時"
            EditConfig_2.CName = "S1電壓异常延時"
            EditConfig_3.CName = "S2電壓正常延時"
            EditConfig_4.CName = "S2電壓异常延時"
        Else
            GroupBox1.Text = "AC Delay"
            EditConfig_1.CName = "S1 Available Delay"
            EditConfig_2.CName = "S1 Unavailable Delay"
            EditConfig_3.CName = "S2 Available Delay"
            EditConfig_4.CName = "S2 Unavailable Delay"
        End If
    End Sub

    Private Sub Frm_Delay_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Only becoming visible triggers a sync. ReadValueFlag picks its direction: load the
        ' fields from IndataConfig, or store them into it.
        If Me.Visible Then
            If ReadValueFlag Then
                ReadValue()
            Else
                WriteValue()
            End If
        End If
    End Sub
End Class
