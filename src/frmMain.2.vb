' Filters candidate cards built from five or six two-character codes and appends each accepted
' card to the form's arrCard list. Every test reads only the first and second character of each
' argument and compares them with VB's = operator. On the first failing comparison it jumps to the
' outraProb label, so nothing is added. The variants differ in which character position must be
' fully distinct and which may hold pairs: UmaUma requires both positions distinct, DuasUma
' relaxes the first character, UmaDuas relaxes the second, and Todas accepts everything. On
' success the appended text is built from the form fields strZero onward, in order, rather than
' from the arguments.
Imports System
Imports System.Math
Imports System.Threading.Thread
Imports System.Environment
Imports Microsoft.Win32


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Accepts the five codes only when their five first characters are pairwise different and
    ''' their five second characters are pairwise different. Each argument needs at least two
    ''' characters; a shorter or Nothing argument makes Substring throw, though a one-character
    ''' argument escapes the throw if a first-character clash has already jumped to outraProb. For
    ''' example, "A1","B2","C3","D4","E5" is added, while "A1","B2","C3","D4","E1" fails on the
    ''' second characters.
    ''' </summary>
    Private Sub CardTestQuinaUmaUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)
        Dim sUmZeroQ As String
        Dim sUmDoisQ As String
        Dim sUmTresQ As String
        Dim sUmQuatroQ As String
        Dim sUmZero, sUmUm, sUmDois, sUmTres, sUmQuatro As String
        Dim sCard As String
        Dim arrStr As String()

        sUmZero = zero.Substring(0, 1)
        sUmUm = um.Substring(0, 1)
        sUmDois = dois.Substring(0, 1)
        sUmTres = tres.Substring(0, 1)
        sUmQuatro = quatro.Substring(0, 1)

        ' The ten comparisons below cover every pair among the five first characters, so any
        ' repeat rejects the card.
        If sUmQuatro = sUmTres Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmDois Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmUm Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmZero Then
            GoTo outraProb
        End If

        If sUmTres = sUmDois Then
            GoTo outraProb
        End If

        If sUmTres = sUmUm Then
            GoTo outraProb
        End If

        If sUmTres = sUmZero Then
            GoTo outraProb
        End If

        If sUmDois = sUmUm Then
            GoTo outraProb
        End If

        If sUmDois = sUmZero Then
            GoTo outraProb
        End If

        If sUmUm = sUmZero Then
            GoTo outraProb
        End If

        ' The second characters are loaded under shuffled names: sUmZeroQ holds quatro's,
        ' sUmQuatroQ holds um's, and sUmZero is reused for zero's, overwriting its first
        ' character, which is no longer needed. The ten checks that follow still cover every pair
        ' of the five.
        sUmZeroQ = quatro.Substring(1, 1)
        sUmTresQ = tres.Substring(1, 1)
        sUmDoisQ = dois.Substring(1, 1)
        sUmQuatroQ = um.Substring(1, 1)
        sUmZero = zero.Substring(1, 1)

        If sUmZeroQ = sUmTresQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmDoisQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmDoisQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmQuatroQ = sUmZero Then
            GoTo outraProb
        End If
        ' Reached only when all twenty comparisons passed; the string added is joined from the
        ' form fields strZero to strQuatro, not from the arguments.
        arrStr = {strZero, strUm, strDois, strTres, strQuatro}
        sCard = String.Concat(arrStr)
        arrCard.Add(sCard)
        Exit Sub
' Both exits leave the sub; the label only serves to skip the Add above.
outraProb:
        Exit Sub

    End Sub


    ''' <summary>
    ''' Six-code version of the same rule: the six first characters must be pairwise different, and
    ''' so must the six second characters, each set checked with fifteen comparisons. As above,
    ''' arguments shorter than two characters throw once the second-character stage is reached.
    ''' </summary>
    Private Sub CardTestSenaUmaUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        Dim sUmZeroQ As String
        Dim sUmDoisQ As String
        Dim sUmTresQ As String
        Dim sUmQuatroQ As String
        Dim sUmCincoQ As String
        Dim sUmZero, sUmUm, sUmDois, sUmTres, sUmQuatro, sUmCinco As String
        Dim sCard As String
        Dim arrStr As String()

        sUmZero = zero.Substring(0, 1)
        sUmUm = um.Substring(0, 1)
        sUmDois = dois.Substring(0, 1)
        sUmTres = tres.Substring(0, 1)
        sUmQuatro = quatro.Substring(0, 1)
        sUmCinco = cinco.Substring(0, 1)

        ' Fifteen comparisons, five plus four plus three plus two plus one, cover every pair of
        ' the six first characters.
        If sUmCinco = sUmQuatro Then
            GoTo outraProb
        End If

        If sUmCinco = sUmTres Then
            GoTo outraProb
        End If

        If sUmCinco = sUmDois Then
            GoTo outraProb
        End If

        If sUmCinco = sUmUm Then
            GoTo outraProb
        End If

        If sUmCinco = sUmZero Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmTres Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmDois Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmUm Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmZero Then
            GoTo outraProb
        End If

        If sUmTres = sUmDois Then
            GoTo outraProb
        End If

        If sUmTres = sUmUm Then
            GoTo outraProb
        End If

        If sUmTres = sUmZero Then
            GoTo outraProb
        End If

        If sUmDois = sUmUm Then
            GoTo outraProb
        End If

        If sUmDois = sUmZero Then
            GoTo outraProb
        End If

        If sUmUm = sUmZero Then
            GoTo outraProb
        End If

        ' The mapping shifts again: sUmZeroQ takes cinco's second character, sUmTresQ quatro's,
        ' sUmDoisQ tres's, sUmQuatroQ dois's, sUmCincoQ um's, and sUmZero is overwritten with
        ' zero's. The loading order does not matter because every pair is compared.
        sUmZeroQ = cinco.Substring(1, 1)
        sUmTresQ = quatro.Substring(1, 1)
        sUmDoisQ = tres.Substring(1, 1)
        sUmQuatroQ = dois.Substring(1, 1)
        sUmCincoQ = um.Substring(1, 1)
        sUmZero = zero.Substring(1, 1)

        If sUmZeroQ = sUmTresQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmDoisQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmCincoQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmDoisQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmCincoQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmCincoQ Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmQuatroQ = sUmCincoQ Then
            GoTo outraProb
        End If

        If sUmQuatroQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmCincoQ = sUmZero Then
            GoTo outraProb
        End If

        ' The card is joined from six form fields, strZero through strCinco.
        arrStr = {strZero, strUm, strDois, strTres, strQuatro, strCinco}
        sCard = String.Concat(arrStr)
        arrCard.Add(sCard)
        Exit Sub
outraProb:
        Exit Sub

    End Sub


    ''' <summary>
    ''' Relaxed first-character rule: a first character may be shared by two codes, even in two
    ''' separate pairs, but no first character may appear three or more times. The second characters
    ''' must still all be different. For example, first characters A,A,B,B,C pass, while A,B,A,C,A
    ''' are rejected because quatro's A matches both dois and zero.
    ''' </summary>
    Private Sub CardTestQuinaDuasUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)
        Dim sUmZeroQ As String
        Dim sUmDoisQ As String
        Dim sUmTresQ As String
        Dim sUmQuatroQ As String
        Dim sUmZero, sUmUm, sUmDois, sUmTres, sUmQuatro As String
        Dim sCard As String
        Dim arrStr As String()
        Dim icont As Integer = 0

        sUmZero = zero.Substring(0, 1)
        sUmUm = um.Substring(0, 1)
        sUmDois = dois.Substring(0, 1)
        sUmTres = tres.Substring(0, 1)
        sUmQuatro = quatro.Substring(0, 1)

        ' Each group counts how many later-listed codes share the anchor's first character; a
        ' count of two means three equal characters.
        If sUmQuatro = sUmTres Then icont += 1
        If sUmQuatro = sUmDois Then icont += 1
        If sUmQuatro = sUmUm Then icont += 1
        If sUmQuatro = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            ' The reset keeps matches for one anchor from adding to the next anchor's count.
            ' Without it, first characters A,B,C,C,A would give quatro a count of one and tres a
            ' count of one, summing to two and rejecting two separate pairs.
            icont = 0
        End If

        If sUmTres = sUmDois Then icont += 1
        If sUmTres = sUmUm Then icont += 1
        If sUmTres = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        ' um against zero is never compared on its own, so a pair there is allowed. Any third copy
        ' of that character is still caught by an earlier anchor's count.
        If sUmDois = sUmUm Then icont += 1
        If sUmDois = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        ' From here the method matches CardTestQuinaUmaUma: the five second characters, under the
        ' same shuffled names, must all differ.
        sUmZeroQ = quatro.Substring(1, 1)
        sUmTresQ = tres.Substring(1, 1)
        sUmDoisQ = dois.Substring(1, 1)
        sUmQuatroQ = um.Substring(1, 1)
        sUmZero = zero.Substring(1, 1)

        If sUmZeroQ = sUmTresQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmDoisQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmDoisQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmQuatroQ = sUmZero Then
            GoTo outraProb
        End If
        ' Same form-field concatenation as the strict five-code test.
        arrStr = {strZero, strUm, strDois, strTres, strQuatro}
        sCard = String.Concat(arrStr)
        arrCard.Add(sCard)
        Exit Sub
outraProb:
        Exit Sub

    End Sub


    ''' <summary>
    ''' Six-code form of the relaxed first-character rule: equal first characters may form pairs,
    ''' even three of them, but a character shared by three codes rejects the card. After that, all
    ''' six second characters must be distinct.
    ''' </summary>
    Private Sub CardTestSenaDuasUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        Dim sUmZeroQ As String
        Dim sUmDoisQ As String
        Dim sUmTresQ As String
        Dim sUmQuatroQ As String
        Dim sUmCincoQ As String
        Dim sUmZero, sUmUm, sUmDois, sUmTres, sUmQuatro, sUmCinco As String
        Dim sCard As String
        Dim arrStr As String()
        Dim icont As Integer = 0

        sUmZero = zero.Substring(0, 1)
        sUmUm = um.Substring(0, 1)
        sUmDois = dois.Substring(0, 1)
        sUmTres = tres.Substring(0, 1)
        sUmQuatro = quatro.Substring(0, 1)
        sUmCinco = cinco.Substring(0, 1)

        If sUmCinco = sUmQuatro Then icont += 1
        If sUmCinco = sUmTres Then icont += 1
        If sUmCinco = sUmDois Then icont += 1
        If sUmCinco = sUmUm Then icont += 1
        If sUmCinco = sUmZero Then icont += 1
        ' With five comparisons in the cinco group the count can reach five. Any value of two or
        ' more rejects the card, and only a value below two reaches the reset.
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        If sUmQuatro = sUmTres Then icont += 1
        If sUmQuatro = sUmDois Then icont += 1
        If sUmQuatro = sUmUm Then icont += 1
        If sUmQuatro = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        If sUmTres = sUmDois Then icont += 1
        If sUmTres = sUmUm Then icont += 1
        If sUmTres = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        ' Again um against zero is left without its own count, since a single comparison can never
        ' reach two.
        If sUmDois = sUmUm Then icont += 1
        If sUmDois = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        ' This second-character stage is identical to CardTestSenaUmaUma, with fifteen strict
        ' comparisons.
        sUmZeroQ = cinco.Substring(1, 1)
        sUmTresQ = quatro.Substring(1, 1)
        sUmDoisQ = tres.Substring(1, 1)
        sUmQuatroQ = dois.Substring(1, 1)
        sUmCincoQ = um.Substring(1, 1)
        sUmZero = zero.Substring(1, 1)

        If sUmZeroQ = sUmTresQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmDoisQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmCincoQ Then
            GoTo outraProb
        End If

        If sUmZeroQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmDoisQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmCincoQ Then
            GoTo outraProb
        End If

        If sUmTresQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmQuatroQ Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmCincoQ Then
            GoTo outraProb
        End If

        If sUmDoisQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmQuatroQ = sUmCincoQ Then
            GoTo outraProb
        End If

        If sUmQuatroQ = sUmZero Then
            GoTo outraProb
        End If

        If sUmCincoQ = sUmZero Then
            GoTo outraProb
        End If
        ' Joined from the six form fields, as in the other six-code tests.
        arrStr = {strZero, strUm, strDois, strTres, strQuatro, strCinco}
        sCard = String.Concat(arrStr)
        arrCard.Add(sCard)
        Exit Sub
outraProb:
        Exit Sub

    End Sub

    ''' <summary>
    ''' Mirror of CardTestQuinaDuasUma: the counting rule is applied to the second characters, which
    ''' may pair but not triple, and the first characters must then all differ. Because the second
    ''' characters are read first, every argument must have at least two characters or Substring
    ''' throws before any check. For example, "A1","B1","C2","D2","E3" passes, and
    ''' "A1","B1","C1","D2","E3" is rejected by the dois group's count of two.
    ''' </summary>
    Private Sub CardTestQuinaUmaDuas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)
        Dim sUmZeroQ As String
        Dim sUmDoisQ As String
        Dim sUmTresQ As String
        Dim sUmQuatroQ As String
        Dim sUmZero, sUmUm, sUmDois, sUmTres, sUmQuatro As String
        Dim sCard As String
        Dim arrStr As String()
        Dim icont As Integer = 0

        sUmZeroQ = quatro.Substring(1, 1)
        sUmTresQ = tres.Substring(1, 1)
        sUmDoisQ = dois.Substring(1, 1)
        sUmQuatroQ = um.Substring(1, 1)
        sUmZero = zero.Substring(1, 1)

        ' The anchor is quatro's second character, held in sUmZeroQ, compared with tres, dois, um
        ' and zero in turn.
        If sUmZeroQ = sUmTresQ Then icont += 1
        If sUmZeroQ = sUmDoisQ Then icont += 1
        If sUmZeroQ = sUmQuatroQ Then icont += 1
        If sUmZeroQ = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        If sUmTresQ = sUmDoisQ Then icont += 1
        If sUmTresQ = sUmQuatroQ Then icont += 1
        If sUmTresQ = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        ' The pair sUmQuatroQ and sUmZero, from um and zero, is never compared alone, so those two
        ' may match.
        If sUmDoisQ = sUmQuatroQ Then icont += 1
        If sUmDoisQ = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        ' Once the second characters pass, ten strict comparisons require five different first
        ' characters.
        sUmZero = zero.Substring(0, 1)
        sUmUm = um.Substring(0, 1)
        sUmDois = dois.Substring(0, 1)
        sUmTres = tres.Substring(0, 1)
        sUmQuatro = quatro.Substring(0, 1)

        If sUmQuatro = sUmTres Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmDois Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmUm Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmZero Then
            GoTo outraProb
        End If

        If sUmTres = sUmDois Then
            GoTo outraProb
        End If

        If sUmTres = sUmUm Then
            GoTo outraProb
        End If

        If sUmTres = sUmZero Then
            GoTo outraProb
        End If

        If sUmDois = sUmUm Then
            GoTo outraProb
        End If

        If sUmDois = sUmZero Then
            GoTo outraProb
        End If

        If sUmUm = sUmZero Then
            GoTo outraProb
        End If
        arrStr = {strZero, strUm, strDois, strTres, strQuatro}
        sCard = String.Concat(arrStr)
        arrCard.Add(sCard)
        Exit Sub
outraProb:
        Exit Sub

    End Sub

    ''' <summary>
    ''' Six-code mirror: second characters may pair but not triple, and then the six first
    ''' characters must all differ. Arguments shorter than two characters throw at the very first
    ''' Substring(1, 1).
    ''' </summary>
    Private Sub CardTestSenaUmaDuas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        Dim sUmZeroQ As String
        Dim sUmDoisQ As String
        Dim sUmTresQ As String
        Dim sUmQuatroQ As String
        Dim sUmCincoQ As String
        Dim sUmZero, sUmUm, sUmDois, sUmTres, sUmQuatro, sUmCinco As String
        Dim sCard As String
        Dim arrStr As String()
        Dim icont As Integer = 0

        ' As in the strict six-code test, sUmZeroQ holds cinco's second character and sUmCincoQ
        ' holds um's. The anchors below run cinco, quatro, tres, dois, leaving um against zero
        ' unchecked on its own.
        sUmZeroQ = cinco.Substring(1, 1)
        sUmTresQ = quatro.Substring(1, 1)
        sUmDoisQ = tres.Substring(1, 1)
        sUmQuatroQ = dois.Substring(1, 1)
        sUmCincoQ = um.Substring(1, 1)
        sUmZero = zero.Substring(1, 1)

        If sUmZeroQ = sUmTresQ Then icont += 1
        If sUmZeroQ = sUmDoisQ Then icont += 1
        If sUmZeroQ = sUmQuatroQ Then icont += 1
        If sUmZeroQ = sUmCincoQ Then icont += 1
        If sUmZeroQ = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            ' Resetting here confines each count to one anchor, so pairs spread over different
            ' anchors never add up to a rejection.
            icont = 0
        End If

        If sUmTresQ = sUmDoisQ Then icont += 1
        If sUmTresQ = sUmQuatroQ Then icont += 1
        If sUmTresQ = sUmCincoQ Then icont += 1
        If sUmTresQ = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        If sUmDoisQ = sUmQuatroQ Then icont += 1
        If sUmDoisQ = sUmCincoQ Then icont += 1
        If sUmDoisQ = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        If sUmQuatroQ = sUmCincoQ Then icont += 1
        If sUmQuatroQ = sUmZero Then icont += 1
        If icont >= 2 Then
            GoTo outraProb
        Else
            icont = 0
        End If

        ' Fifteen strict comparisons follow, requiring six different first characters.
        sUmZero = zero.Substring(0, 1)
        sUmUm = um.Substring(0, 1)
        sUmDois = dois.Substring(0, 1)
        sUmTres = tres.Substring(0, 1)
        sUmQuatro = quatro.Substring(0, 1)
        sUmCinco = cinco.Substring(0, 1)

        If sUmCinco = sUmQuatro Then
            GoTo outraProb
        End If

        If sUmCinco = sUmTres Then
            GoTo outraProb
        End If

        If sUmCinco = sUmDois Then
            GoTo outraProb
        End If

        If sUmCinco = sUmUm Then
            GoTo outraProb
        End If

        If sUmCinco = sUmZero Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmTres Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmDois Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmUm Then
            GoTo outraProb
        End If

        If sUmQuatro = sUmZero Then
            GoTo outraProb
        End If

        If sUmTres = sUmDois Then
            GoTo outraProb
        End If

        If sUmTres = sUmUm Then
            GoTo outraProb
        End If

        If sUmTres = sUmZero Then
            GoTo outraProb
        End If

        If sUmDois = sUmUm Then
            GoTo outraProb
        End If

        If sUmDois = sUmZero Then
            GoTo outraProb
        End If

        If sUmUm = sUmZero Then
            GoTo outraProb
        End If
        ' The card is joined from the six form fields, not from the arguments.
        arrStr = {strZero, strUm, strDois, strTres, strQuatro, strCinco}
        sCard = String.Concat(arrStr)
        arrCard.Add(sCard)
        Exit Sub
outraProb:
        Exit Sub

    End Sub

    ''' <summary>
    ''' Accepts every card without reading its arguments: the form fields strZero through strQuatro
    ''' are joined and appended to arrCard. Because the arguments are never touched, empty or
    ''' Nothing values do not throw here.
    ''' </summary>
    Private Sub CardTestQuinaTodas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)
        Dim sCard As String
        Dim arrStr(4) As String

        ' The five-element array declared above is replaced by this array literal, so its initial
        ' size plays no part.
        arrStr = {strZero, strUm, strDois, strTres, strQuatro}
        sCard = String.Concat(arrStr)
        arrCard.add(sCard)

    End Sub


End Class
