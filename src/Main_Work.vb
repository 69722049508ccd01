''' <summary>
''' Work of the main window that the other modules reach: the progress bar and the push of the
''' shown page's values into IndataConfig.
''' </summary>
Module Main_Work

    ''' <summary>
    ''' The main window as created on the UI thread; My.Forms gives each thread its own default
    ''' instance, so the timer thread reaches the window only through this field.
    ''' </summary>
    Public MainForm As FrmMain
    Public ProBarCurrentValue As Integer

    ''' <summary>
    ''' Moves the status strip's progress bar to v (0..100); -1 means done: the bar is reset and
    ''' hidden.
    ''' </summary>
    Public Sub SetProgressBarValue(ByVal v As Integer)
        ProBarCurrentValue = Math.Max(0, Math.Min(v, 100))
        If MainForm Is Nothing Then Exit Sub
        If MainForm.InvokeRequired Then
            MainForm.Invoke(New Action(Of Integer)(AddressOf SetProgressBarValue), v)
            Exit Sub
        End If
        MainForm.ToolStripProgressBar1.Value = ProBarCurrentValue
        MainForm.ToolStripProgressBar1.Visible = v >= 0
    End Sub

    ''' <summary>
    ''' Hides and shows the page in fr with ReadValueFlag False, so its VisibleChanged runs
    ''' WriteValue and its controls' values reach IndataConfig.
    ''' </summary>
    Public Sub UI_Set_fr_From()
        If MainForm IsNot Nothing AndAlso MainForm.InvokeRequired Then
            MainForm.Invoke(New MethodInvoker(AddressOf UI_Set_fr_From))
            Exit Sub
        End If
        ReadValueFlag = False
        If fr.Visible Then
            fr.Hide()
            fr.Show()
        End If
        ReadValueFlag = True
    End Sub

End Module
