' Switches a form's text to another culture at run time. SetLanguage sets the thread's cultures,
' then walks the form's controls, tool strips and drop-down items, reapplying the form type's
' resources to each one by its Name.
Imports System.Globalization
Imports System.ComponentModel
Imports System.Threading

Public Class LanguageHelper
    ''' 参数：语言名、窗体名
    Public Shared Function SetLanguage(ByVal languageName As String, ByVal frm As Form) As Boolean
        ' An unknown culture name makes GetCultureInfo throw, which lands in the Catch and returns
        ' False. Both thread cultures change, so number and date formatting follow the new culture
        ' too.
        Try
            Dim culture As CultureInfo = CultureInfo.GetCultureInfo(languageName)
            Thread.CurrentThread.CurrentUICulture = culture
            Thread.CurrentThread.CurrentCulture = culture
            Dim rm As ComponentResourceManager = New ComponentResourceManager(frm.GetType())
            rm.ApplyResources(frm, "$this")
            ApplyResouce(frm, rm)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
    Private Shared Sub ApplyResouce(ByVal control As Control, ByVal res As ComponentResourceManager)
        For Each cctl As Control In control.Controls
            res.ApplyResources(cctl, cctl.Name)
            ApplyResouce(cctl, res)
            ' Tool strip items are not part of Controls, so each strip is walked a second time
            ' through the ToolStrip overload. The CType is what picks that overload at compile
            ' time.
            If cctl.GetType() Is GetType(ToolStrip) Or cctl.GetType().IsSubclassOf(GetType(ToolStrip)) Then
                ApplyResouce(CType(cctl, ToolStrip), res)
            End If
        Next
    End Sub
    Private Shared Sub ApplyResouce(ByVal toolstrip As ToolStrip, ByVal resources As ComponentResourceManager)
        If toolstrip.Items.Count > 0 Then
            For Each item As ToolStripItem In toolstrip.Items
                ApplyResouce(item, resources)
            Next
        End If
    End Sub
    Private Shared Sub ApplyResouce(ByVal item As ToolStripItem, ByVal resources As ComponentResourceManager)
        resources.ApplyResources(item, item.Name)
        ' Menu and drop-down items keep their children in DropDownItems, so this recursion reaches
        ' them at any depth.
        If item.GetType().IsSubclassOf(GetType(ToolStripDropDownItem)) Then
            Dim dropDownItem As ToolStripDropDownItem = CType(item, ToolStripDropDownItem)
            If dropDownItem.DropDownItems.Count > 0 Then
                For Each subItem As ToolStripItem In dropDownItem.DropDownItems
                    ApplyResouce(subItem, resources)
                Next
            End If
        End If
    End Sub
End Class
