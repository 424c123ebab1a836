''' <summary>
''' 调速设置页（&amp;H101300）。
''' 程序的表（Fun_Name_init）没有给这一页分配 IndataConfig 块，所以只是带标题的空白页，标题由 FrmMain.TreeViewEvents 写入。
''' </summary>
Public Class Frm_Engine_Speed_Adjust
End Class
