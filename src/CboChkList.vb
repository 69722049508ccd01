''' <summary>
''' A drop-down list of check boxes: the box shows the checked items, the button opens the list.
''' Value holds one bit per item, bit i set when item i is checked.
''' </summary>
Public Class CboChkList
    Inherits UserControl

    ''' <summary>
    ''' Read-only box; its text is rebuilt by ShowItems from the checked bits, never typed by the
    ''' user.
    ''' </summary>
    Private ReadOnly TxtItems As New TextBox With {.Dock = DockStyle.Fill, .ReadOnly = True}
    Private ReadOnly BtnDrop As New Button With {.Dock = DockStyle.Right, .Width = 21, .Text = "▼"}
    ''' <summary>
    ''' CheckOnClick lets one click toggle an item, so each click raises ItemCheck at once.
    ''' </summary>
    Private ReadOnly LstItems As New CheckedListBox With {.CheckOnClick = True, .BorderStyle = BorderStyle.None}
    Private ReadOnly DropDown As New ToolStripDropDown With {.Padding = Padding.Empty}
    ''' <summary>
    ''' Bits above the item count are kept as set and simply not shown.
    ''' </summary>
    Private m_Value As UInt32
    ''' <summary>Set while Value checks the items, so their events don't echo back.</summary>
    Private Updating As Boolean

    Public Sub New()
        Controls.AddRange(New Control() {TxtItems, BtnDrop})
        Size = New Size(364, 23)
        ' The list is hosted in the drop-down, so it floats below the control rather than taking
        ' space inside it.
        DropDown.Items.Add(New ToolStripControlHost(LstItems) With {.Padding = Padding.Empty})
        AddHandler BtnDrop.Click, AddressOf BtnDrop_Click
        AddHandler LstItems.ItemCheck, AddressOf LstItems_ItemCheck
    End Sub

    Public Sub ClearItems()
        ' m_Value is not cleared, so its bits check the items added next by AddRangeItem.
        LstItems.Items.Clear()
    End Sub

    Public Sub AddRangeItem(ByVal Items As String())
        LstItems.Items.AddRange(Items)
        ' Re-applies the stored bits to the new items: with Value 5 set before any items exist,
        ' adding three items checks items 0 and 2.
        Value = m_Value
    End Sub

    Public Property Value() As UInt32
        Get
            Return m_Value
        End Get
        Set(ByVal v As UInt32)
            m_Value = v
            Updating = True
            For i As Integer = 0 To LstItems.Items.Count - 1
                ' Example: v = 5 (binary 101) checks item 0, leaves item 1 unchecked and checks
                ' item 2.
                LstItems.SetItemChecked(i, (v >> i And 1UI) = 1)
            Next
            Updating = False
            ShowItems()
        End Set
    End Property

    Private Sub LstItems_ItemCheck(ByVal sender As Object, ByVal e As ItemCheckEventArgs)
        If Updating Then Exit Sub
        ' ItemCheck fires before the item's state changes, so the new state comes from e.NewValue
        ' rather than from the list.
        If e.NewValue = CheckState.Checked Then m_Value = m_Value Or (1UI << e.Index) Else m_Value = m_Value And Not (1UI << e.Index)
        ShowItems()
    End Sub

    Private Sub ShowItems()
        Dim names As New List(Of String)
        For i As Integer = 0 To LstItems.Items.Count - 1
            If (m_Value >> i And 1UI) = 1 Then names.Add(LstItems.Items(i))
        Next
        ' With items A, B, C and bits 101 the box shows "A,C"; no bits gives an empty box.
        TxtItems.Text = String.Join(",", names)
    End Sub

    Private Sub BtnDrop_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' One row per item plus 6 pixels, at least one row so an empty list still opens with some
        ' height.
        LstItems.Size = New Size(Width, LstItems.ItemHeight * Math.Max(1, LstItems.Items.Count) + 6)
        DropDown.Show(Me, 0, Height)
    End Sub

End Class
