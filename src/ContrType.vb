' Pairs each controller type's UShort code with a display string named the same plus _Str; RPU560
' maps to the text RPU560A, not RPU560.
Option Strict Off
Option Explicit On

Public Class ContrType
    Public Const EVRILIN As UShort = 9000
    Public Const EVRILIN_Str As String = "EVRILIN"
    Public Const EVRILINE As UShort = 9010
    Public Const EVRILINE_Str As String = "EVRILINE"
    Public Const EVRILINA As UShort = 9030
    Public Const EVRILINA_Str As String = "EVRILINA"
    Public Const EVRILINS As UShort = 9060
    Public Const EVRILINS_Str As String = "EVRILINS"
    Public Const RPU560 As UShort = 560
    Public Const RPU560_Str As String = "RPU560A"
    Public Const RPU560B As UShort = 570
    Public Const RPU560B_Str As String = "RPU560B"

End Class
