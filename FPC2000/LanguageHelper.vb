''' <summary>
''' Switches the current thread's culture and re-applies a form's localized resources to the form,
''' its nested controls and its tool strip items. The three ApplyResouce overloads walk the tree:
''' controls recurse through Controls, tool strips pass their Items on, and drop-down items recurse
''' into DropDownItems.
''' </summary>
Public Class LanguageHelper

    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        Try
            ' Has to run before ApplyResources, which looks values up for the current UI culture;
            ' an unknown culture name throws here, and SetLanguage then returns False.
            Threading.Thread.CurrentThread.CurrentUICulture = Globalization.CultureInfo.GetCultureInfo(languageName)
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.GetCultureInfo(languageName)
            Dim res As System.ComponentModel.ComponentResourceManager
            res = New System.ComponentModel.ComponentResourceManager(frm.GetType)
            ' "$this" keys the form's own properties, while each child control is keyed by its
            ' Name.
            res.ApplyResources(frm, "$this")
            ' set resource new culture info
            ApplyResouce(frm, res)

            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As System.ComponentModel.ComponentResourceManager)
        Dim c As Control
        For Each c In control.Controls
            res.ApplyResources(c, c.Name)
            ApplyResouce(c, res)
            ' Tool strip items live in Items, not Controls, so the recursion above never reaches
            ' them.
            If ((c.GetType Is GetType(ToolStrip)) Or (c.GetType.IsSubclassOf(GetType(ToolStrip)))) Then
                ApplyResouce(CType(c, ToolStrip), res)
            End If
        Next
    End Sub

    Private Shared Sub ApplyResouce(ByVal toolstrip As ToolStrip, ByVal resources As System.ComponentModel.ComponentResourceManager)
        If toolstrip.Items.Count > 0 Then
            Dim item As ToolStripItem
            For Each item In toolstrip.Items
                ApplyResouce(item, resources)
            Next
        End If
    End Sub

    Private Shared Sub ApplyResouce(ByVal item As ToolStripItem, ByVal resources As System.ComponentModel.ComponentResourceManager)
        Dim subItem As ToolStripItem
        resources.ApplyResources(item, item.Name)
        ' Only drop-down items carry DropDownItems, so a menu entry with a submenu recurses here.
        If item.GetType.IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim toolDropDown As ToolStripDropDownItem
            toolDropDown = CType(item, ToolStripDropDownItem)
            If toolDropDown.DropDownItems.Count > 0 Then
                For Each subItem In toolDropDown.DropDownItems
                    ApplyResouce(subItem, resources)
                Next
            End If
        End If
    End Sub

End Class
