' Switches the current thread's culture and reapplies a form's localized resources to the form and
' to all its nested controls, tool strip items and drop-down items. SetLanguage applies the form's
' "$this" entries first, and the ApplyResouce overloads then recurse through the children, looking
' each one up by its Name.
Imports System
Imports System.Globalization
Imports System.Threading
Imports System.Windows.Forms


Public Class LanguageHelper
    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean

        Try
            ' apply this language to current thread
            Thread.CurrentThread.CurrentUICulture = CultureInfo.GetCultureInfo(languageName)
            ' Both cultures must be set before the resource manager runs, because ApplyResources
            ' looks up values for CurrentUICulture.
            Thread.CurrentThread.CurrentCulture = CultureInfo.GetCultureInfo(languageName)

            ' apply resources to form
            Dim res As System.ComponentModel.ComponentResourceManager = _
               New System.ComponentModel.ComponentResourceManager(frm.GetType())
            res.ApplyResources(frm, "$this")
            ApplyResouce(frm, res)

            Return True
        Catch ex As Exception
            ' Any failure, such as an unknown culture name, returns False, and any culture already
            ' set stays changed.
            Return False
        End Try

    End Function

    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As System.ComponentModel.ComponentResourceManager)
        Dim x As Control
        For Each x In control.Controls
            res.ApplyResources(x, x.Name)
            ApplyResouce(x, res)
            ' ToolStrip items are not part of Controls, so each strip gets a second pass over its
            ' Items.
            If (x.GetType Is GetType(ToolStrip)) Or x.GetType.IsSubclassOf(GetType(ToolStrip)) Then
                ApplyResouce(DirectCast(x, ToolStrip), res)
            End If
        Next
    End Sub
    Private Shared Sub ApplyResouce(ByVal toolstrip As ToolStrip, ByVal resources As System.ComponentModel.ComponentResourceManager)
        If toolstrip.Items.Count > 0 Then
            Dim ctrl As ToolStripItem
            For Each ctrl In toolstrip.Items
                ApplyResouce(ctrl, resources)
            Next
        End If
    End Sub
    Private Shared Sub ApplyResouce(ByVal item As ToolStripItem, ByVal resources As System.ComponentModel.ComponentResourceManager)
        resources.ApplyResources(item, item.Name)
        ' IsSubclassOf excludes the ToolStripDropDownItem base itself, while derived items such as
        ' menu items recurse into their drop-down children.
        If item.GetType.IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim dropDownItem As ToolStripDropDownItem = DirectCast(item, ToolStripDropDownItem)
            If dropDownItem.DropDownItems.Count > 0 Then
                Dim child As ToolStripItem
                For Each child In dropDownItem.DropDownItems
                    ApplyResouce(child, resources)
                Next
            End If
        End If
    End Sub
End Class
