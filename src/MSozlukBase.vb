' Looks up per-key strings in embedded resources and renders one set of them as an HTML table.
' GetSozlukStr selects a ResourceManager from sNo, then builds a dotted key from aNo and orderNo:
' one form gives a count, one gives an entry and one gives that entry's description. GetKeyCnt,
' GetKeyStr and GetKeyDesc each fix one of those key forms. AyetinTumMKelimeleriHTMLTable reads
' the count first, then walks entries 1 through that count through the other two wrappers, writing
' one table row per entry. The shared resSozluk field is overwritten by every lookup, so its value
' always reflects the sNo of the most recent call.
Imports System.IO
Imports System.Text
Imports System.Resources

Public Class Sozluk
    ''' <summary>
    ''' Replaced on every GetSozlukStr call and read later in that same call, so it is not a cache:
    ''' each lookup builds a fresh ResourceManager, and after a call it still points at the last sNo
    ''' used.
    ''' </summary>
    Public Shared resSozluk As ResourceManager

    ''' <summary>
    ''' Key forms, e.g. with aNo=5: orderNo left at its default of -1 gives "5.cnt"; orderNo=3 gives
    ''' "5.3"; orderNo=3 with getDesc=True gives "5.3.desc". getDesc has no effect while orderNo is
    ''' negative. ResourceManager.GetString returns Nothing when the key is absent from the selected
    ''' resources.
    ''' </summary>
    Public Shared Function GetSozlukStr(ByVal sNo As Integer, ByVal aNo As Integer, Optional ByVal orderNo As Integer = -1, Optional ByVal getDesc As Boolean = False) As String
        Select Case sNo
            Case 1
                ' Each case from 1 to 114 maps sNo to the resource type whose name carries the
                ' same number padded to three digits, e.g. sNo=7 selects s_sure_007. Adding a new
                ' range means adding a case here.
                resSozluk = New ResourceManager(GetType(s_sure_001))
            Case 2
                resSozluk = New ResourceManager(GetType(s_sure_002))
            Case 3
                resSozluk = New ResourceManager(GetType(s_sure_003))
            Case 4
                resSozluk = New ResourceManager(GetType(s_sure_004))
            Case 5
                resSozluk = New ResourceManager(GetType(s_sure_005))
            Case 6
                resSozluk = New ResourceManager(GetType(s_sure_006))
            Case 7
                resSozluk = New ResourceManager(GetType(s_sure_007))
            Case 8
                resSozluk = New ResourceManager(GetType(s_sure_008))
            Case 9
                resSozluk = New ResourceManager(GetType(s_sure_009))
            Case 10
                resSozluk = New ResourceManager(GetType(s_sure_010))
            Case 11
                resSozluk = New ResourceManager(GetType(s_sure_011))
            Case 12
                resSozluk = New ResourceManager(GetType(s_sure_012))
            Case 13
                resSozluk = New ResourceManager(GetType(s_sure_013))
            Case 14
                resSozluk = New ResourceManager(GetType(s_sure_014))
            Case 15
                resSozluk = New ResourceManager(GetType(s_sure_015))
            Case 16
                resSozluk = New ResourceManager(GetType(s_sure_016))
            Case 17
                resSozluk = New ResourceManager(GetType(s_sure_017))
            Case 18
                resSozluk = New ResourceManager(GetType(s_sure_018))
            Case 19
                resSozluk = New ResourceManager(GetType(s_sure_019))
            Case 20
                resSozluk = New ResourceManager(GetType(s_sure_020))
            Case 21
                resSozluk = New ResourceManager(GetType(s_sure_021))
            Case 22
                resSozluk = New ResourceManager(GetType(s_sure_022))
            Case 23
                resSozluk = New ResourceManager(GetType(s_sure_023))
            Case 24
                resSozluk = New ResourceManager(GetType(s_sure_024))
            Case 25
                resSozluk = New ResourceManager(GetType(s_sure_025))
            Case 26
                resSozluk = New ResourceManager(GetType(s_sure_026))
            Case 27
                resSozluk = New ResourceManager(GetType(s_sure_027))
            Case 28
                resSozluk = New ResourceManager(GetType(s_sure_028))
            Case 29
                resSozluk = New ResourceManager(GetType(s_sure_029))
            Case 30
                resSozluk = New ResourceManager(GetType(s_sure_030))
            Case 31
                resSozluk = New ResourceManager(GetType(s_sure_031))
            Case 32
                resSozluk = New ResourceManager(GetType(s_sure_032))
            Case 33
                resSozluk = New ResourceManager(GetType(s_sure_033))
            Case 34
                resSozluk = New ResourceManager(GetType(s_sure_034))
            Case 35
                resSozluk = New ResourceManager(GetType(s_sure_035))
            Case 36
                resSozluk = New ResourceManager(GetType(s_sure_036))
            Case 37
                resSozluk = New ResourceManager(GetType(s_sure_037))
            Case 38
                resSozluk = New ResourceManager(GetType(s_sure_038))
            Case 39
                resSozluk = New ResourceManager(GetType(s_sure_039))
            Case 40
                resSozluk = New ResourceManager(GetType(s_sure_040))
            Case 41
                resSozluk = New ResourceManager(GetType(s_sure_041))
            Case 42
                resSozluk = New ResourceManager(GetType(s_sure_042))
            Case 43
                resSozluk = New ResourceManager(GetType(s_sure_043))
            Case 44
                resSozluk = New ResourceManager(GetType(s_sure_044))
            Case 45
                resSozluk = New ResourceManager(GetType(s_sure_045))
            Case 46
                resSozluk = New ResourceManager(GetType(s_sure_046))
            Case 47
                resSozluk = New ResourceManager(GetType(s_sure_047))
            Case 48
                resSozluk = New ResourceManager(GetType(s_sure_048))
            Case 49
                resSozluk = New ResourceManager(GetType(s_sure_049))
            Case 50
                resSozluk = New ResourceManager(GetType(s_sure_050))
            Case 51
                resSozluk = New ResourceManager(GetType(s_sure_051))
            Case 52
                resSozluk = New ResourceManager(GetType(s_sure_052))
            Case 53
                resSozluk = New ResourceManager(GetType(s_sure_053))
            Case 54
                resSozluk = New ResourceManager(GetType(s_sure_054))
            Case 55
                resSozluk = New ResourceManager(GetType(s_sure_055))
            Case 56
                resSozluk = New ResourceManager(GetType(s_sure_056))
            Case 57
                resSozluk = New ResourceManager(GetType(s_sure_057))
            Case 58
                resSozluk = New ResourceManager(GetType(s_sure_058))
            Case 59
                resSozluk = New ResourceManager(GetType(s_sure_059))
            Case 60
                resSozluk = New ResourceManager(GetType(s_sure_060))
            Case 61
                resSozluk = New ResourceManager(GetType(s_sure_061))
            Case 62
                resSozluk = New ResourceManager(GetType(s_sure_062))
            Case 63
                resSozluk = New ResourceManager(GetType(s_sure_063))
            Case 64
                resSozluk = New ResourceManager(GetType(s_sure_064))
            Case 65
                resSozluk = New ResourceManager(GetType(s_sure_065))
            Case 66
                resSozluk = New ResourceManager(GetType(s_sure_066))
            Case 67
                resSozluk = New ResourceManager(GetType(s_sure_067))
            Case 68
                resSozluk = New ResourceManager(GetType(s_sure_068))
            Case 69
                resSozluk = New ResourceManager(GetType(s_sure_069))
            Case 70
                resSozluk = New ResourceManager(GetType(s_sure_070))
            Case 71
                resSozluk = New ResourceManager(GetType(s_sure_071))
            Case 72
                resSozluk = New ResourceManager(GetType(s_sure_072))
            Case 73
                resSozluk = New ResourceManager(GetType(s_sure_073))
            Case 74
                resSozluk = New ResourceManager(GetType(s_sure_074))
            Case 75
                resSozluk = New ResourceManager(GetType(s_sure_075))
            Case 76
                resSozluk = New ResourceManager(GetType(s_sure_076))
            Case 77
                resSozluk = New ResourceManager(GetType(s_sure_077))
            Case 78
                resSozluk = New ResourceManager(GetType(s_sure_078))
            Case 79
                resSozluk = New ResourceManager(GetType(s_sure_079))
            Case 80
                resSozluk = New ResourceManager(GetType(s_sure_080))
            Case 81
                resSozluk = New ResourceManager(GetType(s_sure_081))
            Case 82
                resSozluk = New ResourceManager(GetType(s_sure_082))
            Case 83
                resSozluk = New ResourceManager(GetType(s_sure_083))
            Case 84
                resSozluk = New ResourceManager(GetType(s_sure_084))
            Case 85
                resSozluk = New ResourceManager(GetType(s_sure_085))
            Case 86
                resSozluk = New ResourceManager(GetType(s_sure_086))
            Case 87
                resSozluk = New ResourceManager(GetType(s_sure_087))
            Case 88
                resSozluk = New ResourceManager(GetType(s_sure_088))
            Case 89
                resSozluk = New ResourceManager(GetType(s_sure_089))
            Case 90
                resSozluk = New ResourceManager(GetType(s_sure_090))
            Case 91
                resSozluk = New ResourceManager(GetType(s_sure_091))
            Case 92
                resSozluk = New ResourceManager(GetType(s_sure_092))
            Case 93
                resSozluk = New ResourceManager(GetType(s_sure_093))
            Case 94
                resSozluk = New ResourceManager(GetType(s_sure_094))
            Case 95
                resSozluk = New ResourceManager(GetType(s_sure_095))
            Case 96
                resSozluk = New ResourceManager(GetType(s_sure_096))
            Case 97
                resSozluk = New ResourceManager(GetType(s_sure_097))
            Case 98
                resSozluk = New ResourceManager(GetType(s_sure_098))
            Case 99
                resSozluk = New ResourceManager(GetType(s_sure_099))
            Case 100
                resSozluk = New ResourceManager(GetType(s_sure_100))
            Case 101
                resSozluk = New ResourceManager(GetType(s_sure_101))
            Case 102
                resSozluk = New ResourceManager(GetType(s_sure_102))
            Case 103
                resSozluk = New ResourceManager(GetType(s_sure_103))
            Case 104
                resSozluk = New ResourceManager(GetType(s_sure_104))
            Case 105
                resSozluk = New ResourceManager(GetType(s_sure_105))
            Case 106
                resSozluk = New ResourceManager(GetType(s_sure_106))
            Case 107
                resSozluk = New ResourceManager(GetType(s_sure_107))
            Case 108
                resSozluk = New ResourceManager(GetType(s_sure_108))
            Case 109
                resSozluk = New ResourceManager(GetType(s_sure_109))
            Case 110
                resSozluk = New ResourceManager(GetType(s_sure_110))
            Case 111
                resSozluk = New ResourceManager(GetType(s_sure_111))
            Case 112
                resSozluk = New ResourceManager(GetType(s_sure_112))
            Case 113
                resSozluk = New ResourceManager(GetType(s_sure_113))
            Case 114
                resSozluk = New ResourceManager(GetType(s_sure_114))
            Case Else
                ' Any sNo outside 1 to 114, including 0 and negative values, falls back to the
                ' resources tied to the Sozluk type itself rather than raising an error.
                resSozluk = New ResourceManager(GetType(Sozluk))
        End Select

        ' Any negative orderNo, not only the default -1, selects the count key. orderNo=0 does
        ' not: it yields the entry key "aNo.0".
        If orderNo < 0 Then
            Return resSozluk.GetString(aNo & ".cnt")
        Else
            If getDesc = True Then
                ' The early return means the plain entry key below is only reached when getDesc is
                ' False.
                Return resSozluk.GetString(aNo & "." & orderNo & ".desc")
            End If

            Return resSozluk.GetString(aNo & "." & orderNo)
        End If
    End Function

    Public Shared Function GetKeyCnt(ByVal sNo As Integer, ByVal aNo As Integer) As Integer
        ' Uses the count form of the key, because orderNo is left at its negative default.
        Dim cntStr As String = GetSozlukStr(sNo, aNo)
        ' The count is stored as resource text, so it goes through Commander.MInt to become an
        ' Integer. Callers treat a result of zero or less as "no entries".
        Return Commander.MInt(cntStr)
    End Function

    Public Shared Function GetKeyStr(ByVal sNo As Integer, ByVal aNo As Integer, ByVal orderNo As Integer) As String
        Return GetSozlukStr(sNo, aNo, orderNo)
    End Function

    Public Shared Function GetKeyDesc(ByVal sNo As Integer, ByVal aNo As Integer, ByVal orderNo As Integer) As String
        Return GetSozlukStr(sNo, aNo, orderNo, True)
    End Function

    ''' <summary>
    ''' Appends an anchor, a header row and one row per entry to the supplied writer. The writer is
    ''' only written to and is never flushed or closed here, so the caller keeps ownership of it.
    ''' </summary>
    Public Shared Sub AyetinTumMKelimeleriHTMLTable(ByVal sWriter As StringWriter, ByVal sNo As Integer, ByVal aNo As Integer)
        Dim i As Integer
        Dim keyCnt As Integer = Sozluk.GetKeyCnt(sNo, aNo)
        ' Returning before any WriteLine means nothing at all is emitted for a count of zero or
        ' less, not even the anchor or an empty table.
        If keyCnt <= 0 Then
            Return
        End If
        With sWriter
            ' The named anchor gives other parts of the page a fixed target to link to this table.
            .WriteLine("<a name=""kelimeler""></a>")
            .WriteLine("<P>")
            .WriteLine("<table width=100% align=center rules=rows border=0 cellpadding=3 style=""border-collapse:collapse;"">")
            ' The header cell spans three columns so it lines up with the number, entry and
            ' description cells written in each row below.
            .WriteLine("<tr><td colspan=3><b>{0}</b></td></tr>", Commander.GetMYStr("strKelimeManasi", Nothing))
            ' Entries are numbered from 1, which matches the "aNo.orderNo" keys. Each pass makes
            ' two further lookups, and each of those constructs its own ResourceManager.
            For i = 1 To keyCnt
                ' Odd rows get the " class=medium" attribute and even rows get an empty string,
                ' e.g. i=1 is shaded and i=2 is not, giving alternating rows. The columns are the
                ' row number (5% width), the entry text (30%) and its description, prefixed with
                ' ": ", in the remaining width.
                .WriteLine("<tr valign=top{0}><td align=right width=5%><b>{1}.</b></td><td width=30%>{2}</td><td>: {3}</td></tr>", IIfs((i Mod 2) = 0, "", " class=medium"), i, Sozluk.GetKeyStr(sNo, aNo, i), Sozluk.GetKeyDesc(sNo, aNo, i))
            Next
            .WriteLine("</table>")
            .WriteLine("</P>")
        End With
    End Sub


    ''' <summary>
    ''' Typed String-in, String-out and used above to pick between two attribute texts. Both
    ''' arguments are evaluated by the caller before the call, so neither branch is skipped; only
    ''' the returned value depends on expression.
    ''' </summary>
    Public Shared Function IIfs(ByVal expression As Boolean, ByRef truePart As String, ByRef FalsePart As String) As String
        If expression = True Then
            Return truePart
        Else
            Return FalsePart
        End If
    End Function
End Class

''' <summary>
''' Has no members, so it adds no behavior or state of its own.
''' </summary>
Public Class Arabca2
End Class
