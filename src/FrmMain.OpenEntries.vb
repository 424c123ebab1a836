' Places one value read from a configuration file into the form's shared tables, choosing the slot
' from the value's index i and from FileVer, the version of the file being read. Each of the three
' functions applies this to a different layout: numeric settings go into IndataConfig, and text
' entries go trimmed into Config_string_define and related arrays. For older versions some slots
' get fixed defaults instead of the read value, and the returned index is moved forward past
' blocks those files lack. The first matching ElseIf wins, so version-specific cases are tested
' before the general index ranges. Option Strict Off lets both the read String and the integer
' defaults be assigned into IndataConfig, converted at run time.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Returns i unchanged unless a branch reassigns it, and stores nothing for indexes of 5716 and
    ''' above. With FileVer 1400 and i 77, for example, the value is stored at 77 and 92 is
    ''' returned, so this call fills none of slots 78 to 91.
    ''' </summary>
    Private Function Open_EVRILIN(ByVal i As UShort, ByVal IndataConfigTemp As String) As UShort
        ' Files older than 1331 give slot 15 the fixed 9000, and the read value is discarded.
        If (i = 15) And (FileVer < 1331) Then
            IndataConfig(i) = 9000
        ElseIf (i = 77) And (FileVer < 1408) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 62) And (FileVer < 1209) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 68) And (FileVer <= 1311) Then
            ' Files up to 1311 get fixed defaults of 85 in slot 68 and 75 in slot 69, and files up
            ' to 1321 get 30 in slot 74, regardless of the text read.
            IndataConfig(i) = 85
        ElseIf (i = 69) And (FileVer <= 1311) Then
            IndataConfig(i) = 75
        ElseIf (i = 74) And (FileVer <= 1321) Then
            IndataConfig(i) = 30
        ElseIf (i = 75) And (FileVer < 1333) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 78) And (FileVer < 1415) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92    'default initialization of maximumalarms will be used 
        ElseIf (i = 88) And (FileVer < 1432) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92    'default initialization of maximumalarms will be used 
        ElseIf (i = 89) And (FileVer < 1436) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92    'default initialization of maximumalarms will be used  
        ElseIf (i = 117) And (FileVer < 1301) Then
            IndataConfig(i) = IndataConfigTemp
            i = i + 7
        ElseIf (i = 118) And (FileVer <= 1311) Then
            i = i + 6
        ElseIf (i = 122) And (FileVer <= 1327) Then
            i = i + 2
        ElseIf (i = 124) And (FileVer < 1336) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 125) And (FileVer < 1407) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i < 412) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 412) Then
            IndataConfig(i) = IndataConfigTemp
            i = 482
        ElseIf (i < 2448) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 2448) Then
            IndataConfig(i) = IndataConfigTemp
            i = 2582
        ElseIf (i = 4216) And (FileVer < 1408) Then
            IndataConfig(i) = IndataConfigTemp
            i = 4450
        ElseIf (i < 4450) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 4450) Then
            IndataConfig(i) = IndataConfigTemp
            i = 5436
        ElseIf (i < 5437) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i < 5604) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
        ElseIf (i = 5604) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
            i = 5609
        ElseIf (i < 5716) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
        End If
        Return i
    End Function
    ''' <summary>
    ''' Uses the same scheme for a shorter layout whose numeric part ends at 688. Its 40 text
    ''' entries, indexes 689 to 728, go to Config_string_define from 0; for example, 700 goes to
    ''' element 11. Higher indexes store nothing.
    ''' </summary>
    Private Function Open_EVRILINE(ByVal i As UShort, ByVal IndataConfigTemp As String) As UShort
        ' Here the read value stays in slot 14 and 15 is returned, whereas Open_EVRILIN overwrites
        ' slot 15 with a default.
        If (i = 14) And (FileVer < 1331) Then
            IndataConfig(i) = IndataConfigTemp
            i = 15
        ElseIf (i = 77) And (FileVer < 1408) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i < 62) And (FileVer < 1209) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 62) And (FileVer < 1209) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 68) And (FileVer <= 1311) Then
            IndataConfig(i) = 85
        ElseIf (i = 69) And (FileVer <= 1311) Then
            IndataConfig(i) = 75
        ElseIf (i = 74) And (FileVer <= 1321) Then
            IndataConfig(i) = 30
        ElseIf (i = 75) And (FileVer < 1333) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 78) And (FileVer < 1415) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 88) And (FileVer < 1432) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92    'default initialization of maximumalarms will be used 
        ElseIf (i = 89) And (FileVer < 1436) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92    'default initialization of maximumalarms will be used 
        ElseIf (i = 117) And (FileVer < 1206) Then
            i = 133
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 117) And (FileVer < 1301) Then
            IndataConfig(i) = IndataConfigTemp
            i = i + 7
        ElseIf (i = 118) And (FileVer <= 1311) Then
            i = i + 6
        ElseIf (i = 122) And (FileVer <= 1327) Then
            i = i + 2
        ElseIf (i = 124) And (FileVer < 1336) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 125) And (FileVer < 1407) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i < 412) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 412) Then
            IndataConfig(i) = IndataConfigTemp
            i = 482
        ElseIf (i < 689) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i < 729) Then
            Config_string_define(i - 689) = Trim(IndataConfigTemp)
        End If
        Return i
    End Function
    ''' <summary>
    ''' The fullest variant: besides the shared early cases it has version checkpoints further up,
    ''' corrections for version 1336 exactly, and extra arrays beyond index 5715.
    ''' </summary>
    Private Function Open_EVRILINA(ByVal i As UShort, ByVal IndataConfigTemp As String) As UShort
        ' Stores the read value at 14 and the default 9030 at 15, then returns 15.
        If (i = 14) And (FileVer < 1331) Then
            IndataConfig(i) = IndataConfigTemp
            IndataConfig(i + 1) = 9030
            i = 15
        ElseIf (i = 77) And (FileVer < 1408) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 62) And (FileVer < 1209) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 68) And (FileVer <= 1311) Then
            IndataConfig(i) = 85
        ElseIf (i = 69) And (FileVer <= 1311) Then
            IndataConfig(i) = 75
        ElseIf (i = 74) And (FileVer <= 1321) Then
            IndataConfig(i) = 30
        ElseIf (i = 75) And (FileVer < 1333) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 78) And (FileVer < 1415) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92    'default initialization of maximumalarms will be used 
        ElseIf (i = 88) And (FileVer < 1432) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92    'default initialization of maximumalarms will be used 
        ElseIf (i = 89) And (FileVer < 1436) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 91) And (FileVer < 1437) Then
            IndataConfig(i) = IndataConfigTemp
            i = 92
        ElseIf (i = 116) And (FileVer < 1206) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 117) And (FileVer < 1301) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 118) And (FileVer < 1312) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 122) And (FileVer < 1328) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 124) And (FileVer < 1336) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 125) And (FileVer < 1407) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 126) And (FileVer < 1421) Then
            IndataConfig(i) = IndataConfigTemp
            i = 132
        ElseIf (i = 123) And (FileVer = 1336) Then
            If (CUShort(IndataConfigTemp) > 1) Then
                IndataConfig(i) = 0
            Else
                IndataConfig(i) = IndataConfigTemp
            End If
        ElseIf (i = 124) And (FileVer = 1336) Then     'obs heatpump definition changed
            If (CUShort(IndataConfigTemp) > 2) Or (CUShort(IndataConfigTemp) = 0) Then
                IndataConfig(i) = 2
            Else
                IndataConfig(i) = IndataConfigTemp
            End If
        ElseIf (i = 125) And (FileVer = 1336) Then      'super cooling added
            If (CUShort(IndataConfigTemp) > 1) Then
                IndataConfig(i) = 0
            End If
        ElseIf (i = 2448) And (FileVer < 1342) Then
            IndataConfig(i) = IndataConfigTemp
            i = 2582
        ElseIf (i = 2494) And (FileVer < 1400) Then        'for EVRILIND extra definition has been added
            IndataConfig(i) = IndataConfigTemp
            i = 2582
        ElseIf (i = 4216) And (FileVer < 1408) Then
            IndataConfig(i) = IndataConfigTemp
            i = 4450
        ElseIf (i < 4451) Then
            IndataConfig(i) = IndataConfigTemp
        ElseIf (i = 4730) Then
            IndataConfig(i) = IndataConfigTemp
            If (FileVer >= 1411) Then
            Else
                i = 5436
            End If
        ElseIf (i = 5230) Then
            IndataConfig(i) = IndataConfigTemp
            If (FileVer >= 1415) Then
            Else
                i = 5436
            End If
        ElseIf (i = 5370) Then
            IndataConfig(i) = IndataConfigTemp
            If (FileVer >= 1416) Then
            Else
                i = 5436
            End If
        ElseIf (i = 5407) Then
            IndataConfig(i) = IndataConfigTemp
            If (FileVer >= 1435) Then
            Else
                i = 5436
            End If
        ElseIf (i = 5420) Then
            IndataConfig(i) = IndataConfigTemp
            If (FileVer >= 1440) Then
            Else
                i = 5436
            End If
        ElseIf (i < 5437) Then
            ' Files older than 1206 have no numeric entries past 4450. The first value seen here
            ' is therefore treated as index 5437, stored in Config_string_define(0), and 5437 is
            ' returned.
            If (FileVer >= 1206) Then
                IndataConfig(i) = IndataConfigTemp
            Else
                i = 5437
                Config_string_define(i - 5437) = Trim(IndataConfigTemp)
            End If
        ElseIf (i < 5604) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
        ElseIf (i = 5604) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
            i = 5609
        ElseIf (i < 5716) Then
            Config_string_define(i - 5437) = Trim(IndataConfigTemp)
        ElseIf (i < 5995) Then
            If (FileVer >= 1345) Then
                If (i < 5716) Then  'do not change these indexes 
                    IndataConfig(i) = IndataConfigTemp
                ElseIf (i < 5883) Then
                    Config_string_define_US(i - 5437 - 279) = Trim(IndataConfigTemp)
                ElseIf (i = 5883) Then
                    Config_string_define_US(i - 5437 - 279) = Trim(IndataConfigTemp)
                    i = 5888
                ElseIf (i < 5995) Then
                    Config_string_define_US(i - 5437 - 279) = Trim(IndataConfigTemp)
                End If
            Else
                i = 5995
            End If
        ElseIf (i < 6275) Then   'AIN 81-88
            If (FileVer >= 1413) Then
                Dim inTemp As Integer = 11017
                IndataConfig(inTemp + (i - 5995)) = IndataConfigTemp
            End If
        ElseIf (FileVer = 1413) Or (FileVer >= 1414) Then
            If (i >= 6275) And (i < 6283) Then
                Config_string_defineAIN82_CN(i - 6275) = Trim(IndataConfigTemp)
            End If
            If (i >= 6283) And (i < 6291) Then
                Config_string_defineAIN82_US(i - 6283) = Trim(IndataConfigTemp)
            End If
        End If
        Return i
    End Function
End Class
