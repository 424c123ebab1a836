''' <summary>
''' 只传给 LanguageHelper.SetLanguage（Common.changeLanguage），从不显示。
''' </summary>
Public Class Frm_Out_Delay_User

End Class
