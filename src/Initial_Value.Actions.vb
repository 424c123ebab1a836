' Resets the ActionType table to indices 0 to 1727 and gives each contiguous index range a code
' from 0 to 4.
Imports System.Resources

Module Initial_Value

    Public Sub HGM_Action_Init()
        Dim iTemp As Integer
        ' Without Preserve, earlier contents are dropped, and indices 0 to &HF and &H2C0 to &H2FF
        ' are left at their default.
        ReDim ActionType(1727)
        For iTemp = &H10 To &HCF
            ActionType(iTemp) = CByte(&H0)
        Next
        For iTemp = &HD0 To &HEF
            ActionType(iTemp) = CByte(&H4)
        Next
        For iTemp = &HF0 To &H10F
            ActionType(iTemp) = CByte(&H1)
        Next
        For iTemp = &H110 To &H11F
            ActionType(iTemp) = CByte(&H2)
        Next
        For iTemp = &H120 To &H27F
            ActionType(iTemp) = CByte(&H3)
        Next
        For iTemp = &H280 To &H2BF
            ActionType(iTemp) = CByte(&H4)
        Next
        For iTemp = &H300 To &H43F
            ActionType(iTemp) = CByte(&H0)
        Next
        ' &H6BF equals 1727, the last index.
        For iTemp = &H440 To &H6BF
            ActionType(iTemp) = CByte(&H3)
        Next
    End Sub
End Module
