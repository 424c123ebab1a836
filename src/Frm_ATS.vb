''' <summary>
''' ATS 页（&amp;H102000，现有的树都不使用这个代码）。
''' 程序的表（Fun_Name_init）没有给这一页分配 IndataConfig 块，所以只是带标题的空白页，标题由 FrmMain.TreeViewEvents 写入。
''' </summary>
Public Class Frm_ATS
End Class
