' Switches the current thread's UI and formatting culture to the named culture, then re-applies a
' form's localized resources to the form and its nested controls. SetLanguage is the entry point.
' The ApplyResource overloads recurse through child controls, toolstrip items and drop-down items,
' looking up each one's resources by its Name.
Imports System.ComponentModel.ComponentResourceManager
Public Class LanguageHelper
    Public Shared Function SetLanguage(languageName As String, frm As Form) As Boolean
        Try
            ' An unknown culture name throws here, so SetLanguage returns False before anything
            ' changes. Failures after this line leave the culture already switched.
            System.Threading.Thread.CurrentThread.CurrentUICulture = System.Globalization.CultureInfo.GetCultureInfo(languageName)
            System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.GetCultureInfo(languageName)
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(frm.GetType())
            ' "$this" is the key prefix the designer uses for the form's own properties.
            resources.ApplyResources(frm, "$this")
            ApplyResource(frm, resources)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Shared Sub ApplyResource(control As System.Windows.Forms.Control, res As System.ComponentModel.ComponentResourceManager)
        For Each c As Control In control.Controls
            res.ApplyResources(c, c.Name)
            ApplyResource(c, res)
            ' ToolStrip items are not in Controls, so a ToolStrip or any subclass is also walked
            ' through its Items.
            If c.GetType() Is GetType(ToolStrip) Or c.GetType().IsSubclassOf(GetType(ToolStrip)) Then
                ApplyResource(CType(c, ToolStrip), res)
            End If
        Next
    End Sub
    Private Shared Sub ApplyResource(toolstrip As ToolStrip, resources As System.ComponentModel.ComponentResourceManager)
        If toolstrip.Items.Count > 0 Then
            For Each i As ToolStripItem In toolstrip.Items
                ApplyResource(i, resources)
            Next
        End If


    End Sub
    Private Shared Sub ApplyResource(item As ToolStripItem, resources As System.ComponentModel.ComponentResourceManager)

        resources.ApplyResources(item, item.Name)
        ' Only strict subclasses match, such as ToolStripMenuItem. Their DropDownItems are
        ' localized recursively, to any depth.
        If item.GetType().IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim dropdownitem As ToolStripDropDownItem = CType(item, ToolStripDropDownItem)
            If dropdownitem.DropDownItems.Count > 0 Then
                For Each i As ToolStripItem In dropdownitem.DropDownItems
                    ApplyResource(i, resources)
                Next
            End If

        End If


    End Sub

End Class
