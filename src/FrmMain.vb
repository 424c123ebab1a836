' Designer-generated half of the main window's partial class: it declares the menu items, panels,
' buttons, tree view, timer and status strip as WithEvents fields, so that Handles clauses can
' bind their events. Dispose releases the designer's component container before the base form
' cleans up. Form-level fields hold two integer indices and some printing state, so that these
' values persist between calls on the same form instance.
Imports System.ComponentModel
Imports System.IO
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the form's own cleanup is never skipped.
        Try
            ' Disposing is False when the call comes from the finalizer, and other managed objects
            ' must not be touched then. Components stays Nothing when the designer added nothing
            ' that needed a container, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call runs for both values of disposing, so the form's window and controls
            ' are released on every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field rebinds any Handles-clause handlers whenever the field is reassigned,
    ''' so replacing one of these objects keeps its event wiring.
    ''' </summary>
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents 连接EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 端口UToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 读取配置RToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 写入配置WToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 选项TToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 模块MToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 语言ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 中文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 英文ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so its handlers can touch these controls
    ''' directly without Invoke.
    ''' </summary>
    Friend WithEvents TmrMain As System.Windows.Forms.Timer
    Friend WithEvents 操作权限ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents 在线更新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 另存为ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 打印PToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents RPU560MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RPU560MenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BRToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EVRILINMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip

    ''' <summary>
    ''' Both indices are form-level Integers, which start at 0 until assigned and keep their values
    ''' between method calls.
    ''' </summary>
    Private PNodeIndex As Integer
    Private ChildIndex As Integer

    ''' <summary>
    ''' Printing state is kept at form level so that values set in one call are still available in
    ''' later calls on the same form.
    ''' </summary>
    Dim printFont As System.Drawing.Font
    ''' <summary>
    ''' While assigned, each StreamReader keeps its underlying stream open until it is closed or
    ''' disposed.
    ''' </summary>
    Dim streamToPrintTemp As StreamReader
    Dim streamToPrint As StreamReader
    ''' <summary>
    ''' PageNum starts at 0 and is not reset by any code in this file.
    ''' </summary>
    Dim PageNum As Integer

End Class
