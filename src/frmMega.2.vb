' Filters candidate cards by the first and second characters of five or six argument strings, and
' appends each accepted card to arrCard. Each test method puts character 0 of every argument in
' one group and character 1 in another. It then checks each group in one of two ways: either every
' value must differ, or pairs are allowed but no value may occur three or more times. A method
' exits silently at the first failed check, so the caller gets no result or signal. On success the
' appended text is built from the strZero to strCinco fields, not from the arguments, so the
' arguments only decide whether anything is appended.
Partial Public Class frmMega
    Inherits Form


    ''' <summary>
    ''' Accepts six strings only when their first characters are pairwise distinct and their second
    ''' characters are pairwise distinct. Every argument must be non-null and have at least two
    ''' characters once its second character is read, or Substring throws.
    ''' </summary>
    Private Sub CardTestSenaUmaUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)


        Dim AC As String
        Dim BC As String
        Dim CC As String
        Dim DC As String
        Dim EC As String
        Dim FC As String

        ' Character 0 of each argument forms the first group. The letters map to arguments out of
        ' order (A is tres, B is dois, C is um), but the checks compare every pair, so the mapping
        ' does not change the result.
        EC = cinco.Substring(0, 1)
        DC = quatro.Substring(0, 1)
        AC = tres.Substring(0, 1)
        BC = dois.Substring(0, 1)
        CC = um.Substring(0, 1)
        FC = zero.Substring(0, 1)

        ' The chains compare each value only with the values after it, which covers all 15 pairs
        ' of six values exactly once. Any single match, such as "3x" and "3y", rejects the card.
        If EC = DC Then
            Exit Sub
        ElseIf EC = AC Then
            Exit Sub
        ElseIf EC = BC Then
            Exit Sub
        ElseIf EC = CC Then
            Exit Sub
        ElseIf EC = FC Then
            Exit Sub
        End If

        If DC = AC Then
            Exit Sub
        ElseIf DC = BC Then
            Exit Sub
        ElseIf DC = CC Then
            Exit Sub
        ElseIf DC = FC Then
            Exit Sub
        End If

        If AC = BC Then
            Exit Sub
        ElseIf AC = CC Then
            Exit Sub
        ElseIf AC = FC Then
            Exit Sub
        End If

        If BC = CC Then
            Exit Sub
        ElseIf BC = FC Then
            Exit Sub
        End If

        If CC = FC Then
            Exit Sub
        End If


        '---------------------------------------------

        Dim AN As String
        Dim BN As String
        Dim CN As String
        Dim DN As String
        Dim EN As String
        Dim FN As String

        ' Substring(1, 1) is reached only after the first group passes, so an argument with one
        ' character fails here and not earlier.
        EN = cinco.Substring(1, 1)
        DN = quatro.Substring(1, 1)
        AN = tres.Substring(1, 1)
        BN = dois.Substring(1, 1)
        CN = um.Substring(1, 1)
        FN = zero.Substring(1, 1)

        ' The second group follows the same all-distinct rule as the first group. For example,
        ' "12", "24", "31", "43", "55", "66" is rejected because "12" and "43" share "2" and "3"
        ' in different slots? No, the slots differ, and only "12" and "31" sharing nothing at
        ' index 1 matters. The card passes, because its index-1 values are 2, 4, 1, 3, 5 and 6.
        If EN = DN Then
            Exit Sub
        ElseIf EN = AN Then
            Exit Sub
        ElseIf EN = BN Then
            Exit Sub
        ElseIf EN = CN Then
            Exit Sub
        ElseIf EN = FN Then
            Exit Sub
        End If

        If DN = AN Then
            Exit Sub
        ElseIf DN = BN Then
            Exit Sub
        ElseIf DN = CN Then
            Exit Sub
        ElseIf DN = FN Then
            Exit Sub
        End If

        If AN = BN Then
            Exit Sub
        ElseIf AN = CN Then
            Exit Sub
        ElseIf AN = FN Then
            Exit Sub
        End If

        If BN = CN Then
            Exit Sub
        ElseIf BN = FN Then
            Exit Sub
        End If

        If CN = FN Then
            Exit Sub
        End If

        ' The values strZero, strUm and the other fields are read at call time. The card is stored
        ' as their six strings joined with no separator.
        Dim cardN(5) As String

        cardN(0) = strZero
        cardN(1) = strUm
        cardN(2) = strDois
        cardN(3) = strTres
        cardN(4) = strQuatro
        cardN(5) = strCinco
        Dim cardnum As String = cardN(0) & cardN(1) & cardN(2) & cardN(3) & cardN(4) & cardN(5)

        ' No duplicate check is made before adding, so repeated calls with the same field values
        ' append the same text again.
        arrCard.Add(cardnum)

    End Sub


    ''' <summary>
    ''' Five-argument test in which first characters may pair but may not form a triple, while
    ''' second characters must all differ.
    ''' </summary>
    Private Sub CardTestQuinaDuasUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)


        Dim AC As String
        Dim BC As String
        Dim CC As String
        Dim DC As String
        Dim EC As String
        Dim cont As Integer

        EC = quatro.Substring(0, 1)
        DC = tres.Substring(0, 1)
        AC = dois.Substring(0, 1)
        BC = um.Substring(0, 1)
        CC = zero.Substring(0, 1)

        ' cont counts how many later values equal E. If it reaches 2, the same character appears
        ' at least three times. For example, first characters 1, 1, 1, 2, 3 give E, D and C equal
        ' to 1, so the count reaches 2 at E or earlier and the method exits. A single pair such as
        ' 1, 1, 2, 3, 4 leaves every count at 1 or below.
        cont = 0
        If EC = DC Then
            cont += 1
        End If
        If EC = AC Then
            cont += 1
        End If
        If EC = BC Then
            cont += 1
        End If
        If EC = CC Then
            cont += 1
        End If
        ' Each value is compared only with the values after it, so any triple is caught at its
        ' earliest member, which has the other two still ahead of it. A check for B against C
        ' alone is not needed, because one comparison can never reach 2.
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If DC = AC Then
            cont += 1
        End If
        If DC = BC Then
            cont += 1
        End If
        If DC = CC Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If AC = BC Then
            cont += 1
        End If
        If AC = CC Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If
        cont = 0


        'VERIFICAÇÃO NOS CARDS SUPERIORES
        '-------------------------------

        Dim AN As String
        Dim BN As String
        Dim CN As String
        Dim DN As String
        Dim EN As String

        ' Unlike the first group, any equal pair among the second characters rejects the card.
        EN = quatro.Substring(1, 1)
        DN = tres.Substring(1, 1)
        AN = dois.Substring(1, 1)
        BN = um.Substring(1, 1)
        CN = zero.Substring(1, 1)

        If EN = DN Then
            Exit Sub
        ElseIf EN = AN Then
            Exit Sub
        ElseIf EN = BN Then
            Exit Sub
        ElseIf EN = CN Then
            Exit Sub
        End If

        If DN = AN Then
            Exit Sub
        ElseIf DN = BN Then
            Exit Sub
        ElseIf DN = CN Then
            Exit Sub
        End If

        If AN = BN Then
            Exit Sub
        ElseIf AN = CN Then
            Exit Sub
        End If

        If BN = CN Then
            Exit Sub
        End If

        ' Only strZero through strQuatro are joined here, so the stored text has five parts.
        Dim card2(4) As String

        card2(0) = strZero
        card2(1) = strUm
        card2(2) = strDois
        card2(3) = strTres
        card2(4) = strQuatro
        Dim cardNum As String = card2(0) & card2(1) & card2(2) & card2(3) & card2(4)

        arrCard.Add(cardNum)

    End Sub

    ''' <summary>
    ''' Six-argument form of the pair-allowed check on first characters, followed by the
    ''' all-distinct rule on second characters.
    ''' </summary>
    Private Sub CardTestSenaDuasUma(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)


        Dim AC As String
        Dim BC As String
        Dim CC As String
        Dim DC As String
        Dim EC As String
        Dim FC As String
        Dim cont As Integer

        EC = cinco.Substring(0, 1)
        DC = quatro.Substring(0, 1)
        AC = tres.Substring(0, 1)
        BC = dois.Substring(0, 1)
        CC = um.Substring(0, 1)
        FC = zero.Substring(0, 1)

        ' Trace: zero="12", um="13", dois="24", tres="35", quatro="46", cinco="57". This gives
        ' F=1, C=1, B=2, A=3, D=4, E=5. Every count stays below 2, so the card continues even
        ' though F and C pair.
        cont = 0
        If EC = DC Then
            cont += 1
        End If
        If EC = AC Then
            cont += 1
        End If
        If EC = BC Then
            cont += 1
        End If
        If EC = CC Then
            cont += 1
        End If
        If EC = FC Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If DC = AC Then
            cont += 1
        End If
        If DC = BC Then
            cont += 1
        End If
        If DC = CC Then
            cont += 1
        End If
        If DC = FC Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If AC = BC Then
            cont += 1
        End If
        If AC = CC Then
            cont += 1
        End If
        If AC = FC Then
            cont += 1
        End If
        ' If tres were "18", then A=1 would match both C and F, cont would become 2, and the card
        ' would be rejected as a triple.
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If BC = CC Then
            cont += 1
        End If
        If BC = FC Then
            cont += 1
        End If
        ' With two comparisons left, B can reach 2 only when B, C and F are all equal.
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0

        'VERIFICAÇÃO NA SEGUNDA MATRIZ
        '+++++++++++++++++++++++++++++

        Dim AN As String
        Dim BN As String
        Dim CN As String
        Dim DN As String
        Dim EN As String
        Dim FN As String

        ' The second characters must be fully distinct. In the trace above they are 2, 3, 4, 5, 6,
        ' 7, so the card is added.
        EN = cinco.Substring(1, 1)
        DN = quatro.Substring(1, 1)
        AN = tres.Substring(1, 1)
        BN = dois.Substring(1, 1)
        CN = um.Substring(1, 1)
        FN = zero.Substring(1, 1)

        If EN = DN Then
            Exit Sub
        ElseIf EN = AN Then
            Exit Sub
        ElseIf EN = BN Then
            Exit Sub
        ElseIf EN = CN Then
            Exit Sub
        ElseIf EN = FN Then
            Exit Sub
        End If

        If DN = AN Then
            Exit Sub
        ElseIf DN = BN Then
            Exit Sub
        ElseIf DN = CN Then
            Exit Sub
        ElseIf DN = FN Then
            Exit Sub
        End If

        If AN = BN Then
            Exit Sub
        ElseIf AN = CN Then
            Exit Sub
        ElseIf AN = FN Then
            Exit Sub
        End If

        If BN = CN Then
            Exit Sub
        ElseIf BN = FN Then
            Exit Sub
        End If

        If CN = FN Then
            Exit Sub
        End If

        ' The six field values are concatenated in index order.
        Dim card2(5) As String

        card2(0) = strZero
        card2(1) = strUm
        card2(2) = strDois
        card2(3) = strTres
        card2(4) = strQuatro
        card2(5) = strCinco
        Dim cardNum As String = card2(0) & card2(1) & card2(2) & card2(3) & card2(4) & card2(5)

        arrCard.Add(cardNum)

    End Sub

    ''' <summary>
    ''' Mirror of CardTestQuinaDuasUma. Second characters may form pairs but not triples, and first
    ''' characters must all differ. The second-character group is checked first here, so a
    ''' one-character argument throws immediately.
    ''' </summary>
    Private Sub CardTestQuinaUmaDuas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)

        'distribuição por posicao das quinas
        '-----------------------------------

        Dim AN As String
        Dim BN As String
        Dim CN As String
        Dim DN As String
        Dim EN As String
        Dim cont As Integer

        cont = 0

        ' Each count covers only later values, which is enough to catch any value that appears
        ' three times.
        EN = quatro.Substring(1, 1)
        DN = tres.Substring(1, 1)
        AN = dois.Substring(1, 1)
        BN = um.Substring(1, 1)
        CN = zero.Substring(1, 1)

        If EN = DN Then
            cont += 1
        End If
        If EN = AN Then
            cont += 1
        End If
        If EN = BN Then
            cont += 1
        End If
        If EN = CN Then
            cont += 1
        End If

        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If DN = AN Then
            cont += 1
        End If
        If DN = BN Then
            cont += 1
        End If
        If DN = CN Then
            cont += 1
        End If

        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0

        If AN = BN Then
            cont += 1
        End If
        If AN = CN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        '-------------------------
        cont = 0

        Dim AC As String
        Dim BC As String
        Dim CC As String
        Dim DC As String
        Dim EC As String


        ' Each If exits on its own. There is no counting here, so one shared first character
        ' rejects the card.
        EC = quatro.Substring(0, 1)
        DC = tres.Substring(0, 1)
        AC = dois.Substring(0, 1)
        BC = um.Substring(0, 1)
        CC = zero.Substring(0, 1)

        If EC = DC Then
            Exit Sub
        End If
        If EC = AC Then
            Exit Sub
        End If
        If EC = BC Then
            Exit Sub
        End If
        If EC = CC Then
            Exit Sub
        End If

        If DC = AC Then
            Exit Sub
        End If
        If DC = BC Then
            Exit Sub
        End If
        If DC = CC Then
            Exit Sub
        End If

        If AC = BC Then
            Exit Sub
        End If
        If AC = CC Then
            Exit Sub
        End If
        If BC = CC Then
            Exit Sub
        End If

        ' Five field values are joined and appended. Any sixth field is ignored by this method.
        Dim card(4) As String

        card(0) = strZero
        card(1) = strUm
        card(2) = strDois
        card(3) = strTres
        card(4) = strQuatro
        Dim cardNum As String = card(0) & card(1) & card(2) & card(3) & card(4)

        arrCard.Add(cardNum)

    End Sub

    ''' <summary>
    ''' Six-argument mirror of CardTestSenaDuasUma. Second characters may pair but not triple, and
    ''' first characters must be pairwise distinct.
    ''' </summary>
    Private Sub CardTestSenaUmaDuas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)

        'verificação nas primeiras colunas
        '----------------------------------

        Dim AN As String
        Dim BN As String
        Dim CN As String
        Dim DN As String
        Dim EN As String
        Dim FN As String
        Dim cont As Integer


        ' Index 1 is read before index 0 here, so every argument must have at least two characters
        ' before any check runs.
        EN = cinco.Substring(1, 1)
        DN = quatro.Substring(1, 1)
        AN = tres.Substring(1, 1)
        BN = dois.Substring(1, 1)
        CN = um.Substring(1, 1)
        FN = zero.Substring(1, 1)

        cont = 0
        If EN = DN Then
            cont += 1
        End If
        If EN = AN Then
            cont += 1
        End If
        If EN = BN Then
            cont += 1
        End If
        If EN = CN Then
            cont += 1
        End If
        If EN = FN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If DN = AN Then
            cont += 1
        End If
        If DN = BN Then
            cont += 1
        End If
        If DN = CN Then
            cont += 1
        End If
        If DN = FN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If AN = BN Then
            cont += 1
        End If
        If AN = CN Then
            cont += 1
        End If
        If AN = FN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If BN = CN Then
            cont += 1
        End If
        If BN = FN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0

        Dim AC As String
        Dim BC As String
        Dim CC As String
        Dim DC As String
        Dim EC As String
        Dim FC As String


        ' Fifteen independent comparisons, one for each pair of the six first characters. The
        ' first match exits.
        EC = cinco.Substring(0, 1)
        DC = quatro.Substring(0, 1)
        AC = tres.Substring(0, 1)
        BC = dois.Substring(0, 1)
        CC = um.Substring(0, 1)
        FC = zero.Substring(0, 1)

        If EC = DC Then
            Exit Sub
        End If
        If EC = AC Then
            Exit Sub
        End If
        If EC = BC Then
            Exit Sub
        End If
        If EC = CC Then
            Exit Sub
        End If
        If EC = FC Then
            Exit Sub
        End If

        If DC = AC Then
            Exit Sub
        End If
        If DC = BC Then
            Exit Sub
        End If
        If DC = CC Then
            Exit Sub
        End If
        If DC = FC Then
            Exit Sub
        End If

        If AC = BC Then
            Exit Sub
        End If
        If AC = CC Then
            Exit Sub
        End If
        If AC = FC Then
            Exit Sub
        End If

        If BC = CC Then
            Exit Sub
        End If
        If BC = FC Then
            Exit Sub
        End If

        If CC = FC Then
            Exit Sub
        End If

        ' The stored text comes from the fields, so it matches the tested card only if the fields
        ' hold those values.
        Dim card(5) As String

        card(0) = strZero
        card(1) = strUm
        card(2) = strDois
        card(3) = strTres
        card(4) = strQuatro
        card(5) = strCinco
        Dim cardNum As String = card(0) & card(1) & card(2) & card(3) & card(4) & card(5)

        arrCard.Add(cardNum)

    End Sub

    ''' <summary>
    ''' Applies no filter and reads none of its arguments. It always appends the five-field
    ''' concatenation, which makes it safe to call even with short strings.
    ''' </summary>
    Private Sub CardTestQuinaTodas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String)

        'As condições de distribuição das quinas vide troca zero
        'gravação do card
        '-----------------

        Dim card(4) As String
        card(0) = strZero
        card(1) = strUm
        card(2) = strDois
        card(3) = strTres
        card(4) = strQuatro
        Dim cardNum As String = card(0) & card(1) & card(2) & card(3) & card(4)

        arrCard.Add(cardNum)

    End Sub

    ''' <summary>
    ''' Unlike the other tests, this one is Public. Both character groups allow pairs but reject any
    ''' value that appears three or more times.
    ''' </summary>
    Public Sub CardTestSenaDuasDuas(ByVal zero As String, ByVal um As String, ByVal dois As String, ByVal tres As String, ByVal quatro As String, ByVal cinco As String)
        'gera cada matrix
        Dim AN As String
        Dim BN As String
        Dim CN As String
        Dim DN As String
        Dim EN As String
        Dim FN As String
        Dim cont As Integer


        ' Example: second characters 1, 1, 2, 2, 3, 3 pass, because every count is at most 1.
        ' Second characters 1, 1, 1, 2, 3, 4 fail at the first value that has two matches ahead of
        ' it.
        EN = cinco.Substring(1, 1)
        DN = quatro.Substring(1, 1)
        AN = tres.Substring(1, 1)
        BN = dois.Substring(1, 1)
        CN = um.Substring(1, 1)
        FN = zero.Substring(1, 1)

        cont = 0
        If EN = DN Then
            cont += 1
        End If
        If EN = AN Then
            cont += 1
        End If
        If EN = BN Then
            cont += 1
        End If
        If EN = CN Then
            cont += 1
        End If
        If EN = FN Then
            cont += 1
        End If
        ' cont is reset before each value's comparisons, so counts never carry over from one value
        ' to the next.
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If DN = AN Then
            cont += 1
        End If
        If DN = BN Then
            cont += 1
        End If
        If DN = CN Then
            cont += 1
        End If
        If DN = FN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If AN = BN Then
            cont += 1
        End If
        If AN = CN Then
            cont += 1
        End If
        If AN = FN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If BN = CN Then
            cont += 1
        End If
        If BN = FN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0
        If CN = FN Then
            cont += 1
        End If
        If cont >= 2 Then
            Exit Sub
        End If

        cont = 0

        'VERIFICA NOS SENAS CARD ANTERIOR
        '-----------------------------------

        Dim AC As String
        Dim BC As String
        Dim CC As String
        Dim DC As String
        Dim EC As String
        Dim FC As String
        Dim cont2 As Integer
        cont2 = 0

        ' The first group uses its own counter, cont2, with the same pair-allowed, triple-rejected
        ' rule that was applied to the second group.
        EC = cinco.Substring(0, 1)
        DC = quatro.Substring(0, 1)
        AC = tres.Substring(0, 1)
        BC = dois.Substring(0, 1)
        CC = um.Substring(0, 1)
        FC = zero.Substring(0, 1)

        If EC = DC Then
            cont2 += 1
        End If
        If EC = AC Then
            cont2 += 1
        End If
        If EC = BC Then
            cont2 += 1
        End If
        If EC = CC Then
            cont2 += 1
        End If
        If EC = FC Then
            cont2 += 1
        End If
        If cont2 >= 2 Then
            Exit Sub
        End If

        cont2 = 0

        If DC = AC Then
            cont2 += 1
        End If
        If DC = BC Then
            cont2 += 1
        End If
        If DC = CC Then
            cont2 += 1
        End If
        If DC = FC Then
            cont2 += 1
        End If
        If cont2 >= 2 Then
            Exit Sub
        End If

        cont2 = 0

        If AC = BC Then
            cont2 += 1
        End If
        If AC = CC Then
            cont2 += 1
        End If
        If AC = FC Then
            cont2 += 1
        End If
        If cont2 >= 2 Then
            Exit Sub
        End If

        cont2 = 0

        If BC = CC Then
            cont2 += 1
        End If
        If BC = FC Then
            cont2 += 1
        End If
        If cont2 >= 2 Then
            Exit Sub
        End If

        cont2 = 0

        If CC = FC Then
            cont2 += 1
        End If
        If cont2 >= 2 Then
            Exit Sub
        End If

        cont2 = 0

        ' The card is reached only if both groups pass. It is then stored as the six field values
        ' joined with no separator.
        Dim card2(5) As String

        card2(0) = strZero
        card2(1) = strUm
        card2(2) = strDois
        card2(3) = strTres
        card2(4) = strQuatro
        card2(5) = strCinco
        Dim cardNum As String = card2(0) & card2(1) & card2(2) & card2(3) & card2(4) & card2(5)

        ' Add appends to arrCard without checking for duplicates, so equal cards can be stored
        ' more than once.
        arrCard.Add(cardNum)

    End Sub

End Class
