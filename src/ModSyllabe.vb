' Splits the French text of the active Word document, or of the current selection, into syllables
' and colours them alternately. syllabiser chooses the text and its starting position in the
' document. preTraitementSyllabe lowercases that text and fills the shared mots and placeMots
' arrays with each word and its offset. syllabiserTexte2 then cuts every word with
' letter-by-letter rules and paints each piece through colorierSyl. Because the module fields
' texte, mots, placeMots and depart carry state between these steps, preTraitementSyllabe has to
' run before syllabiserTexte2.
Imports System.Text.RegularExpressions
Imports Word = Microsoft.Office.Interop.Word

Module ModSyllabe
    ''' <summary>
    ''' Letters the cut rules treat as consonants; y is not here and is counted among the vowels.
    ''' </summary>
    Dim consonnes() As Char = {"b"c, "c"c, "ç"c, "d"c, "f"c, "g"c, "h"c, "j"c, "k"c, "l"c, "m"c, "n"c, "p"c, "q"c, "r"c, "s"c, "t"c, "v"c, "w"c, "x"c, "z"c}
    ''' <summary>
    ''' Open vowel letters; two different ones side by side are normally put in separate syllables.
    ''' </summary>
    Dim voyelles1() As Char = {"a"c, "â"c, "à"c, "e"c, "é"c, "è"c, "ë"c, "ê"c, "o"c, "ô"c, "œ"c}
    ''' <summary>
    ''' Closing vowel letters; one of these followed by a letter from voyelles1 is split unless q or
    ''' g comes before it.
    ''' </summary>
    Dim voyelles2() As Char = {"i"c, "u"c, "ü"c, "î"c, "ï"c, "û"c, "y"c}
    Dim voyellesI() As Char = {"i"c, "î"c, "ï"c, "y"c}
    Dim voyelles() As Char = {"a"c, "â"c, "à"c, "ä"c, "é"c, "è"c, "ë"c, "ê"c, "o"c, "ô"c, "œ"c, "i"c, "u"c, "ü"c, "î"c, "û"c, "ï"c, "e"c, "y"c}
    ''' <summary>
    ''' A syllable whose first character is one of these is left uncoloured.
    ''' </summary>
    Dim delimiteurs2() As Char = {"."c, "?"c, ","c, ":"c, "!"c, ";"c, "-"c, "«"c, "»"c}

    ''' <summary>
    ''' Text being processed, after lowercasing and the replacements in preTraitementSyllabe; the
    ''' values in placeMots are positions inside it.
    ''' </summary>
    Dim texte As String
    ''' <summary>
    ''' Words of texte; placeMots holds the offset of each word at the same index.
    ''' </summary>
    Public mots() As String
    Public placeMots() As Integer

    Dim m As Match
    Dim m2 As Match
    Dim currentPosition As Integer

    'Couleurs
    Dim couleur As Integer
    ''' <summary>
    ''' Document position where texte begins: the selection start, or 0 for the whole document. It
    ''' is added to every word offset when painting.
    ''' </summary>
    Dim depart As Long 'changé de integer à long le 26/09/2024

    ''' <summary>
    ''' A selection of one character or an empty insertion point counts as no selection, so the
    ''' whole document is selected before its font is reset, which moves the user's selection.
    ''' </summary>
    Public Sub EffacerFormatage()
        Dim objSelection As Word.Selection
        objSelection = Globals.ThisAddIn.Application.Selection
        If objSelection.Text.Length > 1 Then
            objSelection.Font.Reset()
        Else
            Dim rng As Word.Range
            rng = Globals.ThisAddIn.Application.ActiveDocument.Range
            rng.Select()
            rng.Font.Reset()
        End If
    End Sub

    ''' <summary>
    ''' More than one selected character means only the selection is processed, and its Start
    ''' becomes depart so that offsets found inside the selection map back to the document. For
    ''' example, a selection starting at 120 with a word at offset 5 is coloured from position 125.
    ''' </summary>
    Public Sub syllabiser()
        Dim objSelection As Word.Selection
        objSelection = Globals.ThisAddIn.Application.Selection
        If objSelection.Text.Length > 1 Then
            texte = objSelection.Text
            depart = objSelection.Start
        Else
            texte = Globals.ThisAddIn.Application.ActiveDocument.Range.Text
            depart = 0
        End If
        preTraitementSyllabe()
        syllabiserTexte2()
    End Sub

    Sub preTraitementSyllabe()
        '-------1. Analyse syntaxique
        Dim delimiteurs() As String = {" ", ".", "?", ",", ":", "!", ";", "-", "«", "»"}
        texte = texte.ToLower
        ' Three particular characters become a comma, a comma and an apostrophe; each swaps one
        ' character for one, so these replacements keep the length of texte unchanged.
        texte = texte.Replace(Chr(&H85), ",")
        texte = texte.Replace(Chr(&HA0), ",")
        texte = texte.Replace(Chr(&H92), "'")
        ' Line breaks become commas so the split below treats them as word separators.
        texte = texte.Replace(vbCr, ",").Replace(vbLf, ",")
        ' RemoveEmptyEntries drops the empty pieces left by runs of delimiters such as ", ", so
        ' each entry in mots has at least one character.
        mots = texte.Split(delimiteurs, StringSplitOptions.RemoveEmptyEntries)

        'Calcul de l'emplacement de chaque mot
        ReDim placeMots(mots.Length)
        Dim i As Integer
        Dim index As Integer
        Dim pos As Integer = 0
        ' Each search starts just past the previous word, so a repeated word finds its own
        ' occurrence. In "le chat le" the words land at 0, 3 and 8, and the last search starts at
        ' 7.
        For i = 0 To UBound(mots)
            index = texte.IndexOf(mots(i), pos)
            If index <> -1 Then
                placeMots(i) = index
            End If
            pos = index + Len(mots(i))
        Next

    End Sub

    ''' <summary>
    ''' For each word not in liste_outils, the loop picks a cut code k at every letter, and the
    ''' Select Case turns that code into a syllable boundary. The pieces are then coloured one after
    ''' another from depart plus the word's offset. After all words are done,
    ''' FonctionSon.traitementMuette receives the mute-colour setting and depart.
    ''' </summary>
    Sub syllabiserTexte2()
        Dim couleur1 As System.Drawing.Color = VariablesGlobales.Syllabe1Defaut
        Dim couleur2 As System.Drawing.Color = VariablesGlobales.Syllabe2Defaut
        Dim couleurmuette As System.Drawing.Color = System.Drawing.Color.Black
        'Collection de syllabes par mot
        Dim listeSyllabe As New System.Collections.Generic.List(Of String)
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim pos As Integer
        Dim total As Integer
        Dim m As String
        Dim texteSyllabe As String
        Dim taillesyl As Integer
        Dim texteSyllabeSplited() As String

        'logique de police grasse
        Dim gras As Boolean
        ' In bold mode syllables are painted black, and every other one is made bold and
        ' underlined instead of the two colours alternating; the flag flips per painted syllable
        ' and carries over from word to word.
        gras = VariablesGlobales.SyllabeGras

        For i = 0 To UBound(mots)
            m = mots(i)
            ' Words in liste_outils get no colour and do not advance the colour alternation.
            If Not Globals.ThisAddIn.liste_outils.Contains(m.ToLower()) Then
                texteSyllabe = ""
                listeSyllabe.Clear()
                pos = 0
                ' total is the index of the last letter and pos is the start of the syllable being
                ' built. A one-letter word gives total 0, so the loop does nothing and the word
                ' becomes a single syllable.
                total = m.Length() - 1
                ' j starts at 1 because every rule looks back at m(j-1); no cut is ever made
                ' before the first letter.
                For j = 1 To total
                    k = 0
                    If consonnes.Contains(m(j)) Then
                        If j < total Then
                            ' A single consonant between two vowels opens the next syllable: in
                            ' "papa", j=2 gives k=1, which adds "pa", and "pa" is left for the
                            ' end.
                            If voyelles.Contains(m(j + 1)) Then
                                If voyelles.Contains(m(j - 1)) Then
                                    k = 1
                                End If
                            Else
                                'Cluster consonique
                                If consonnes.Contains(m(j + 1)) And voyelles.Contains(m(j - 1)) Then
                                    k = 2 'Coupure par défaut
                                    ' A doubled consonant outside m, r, t, l, s and n gives k=1,
                                    ' so both copies open the next syllable: "abbé" becomes "a"
                                    ' and "bbé".
                                    If m(j) = m(j + 1) And (m(j) <> "m" And m(j) <> "r" And m(j) <> "t" And m(j) <> "l" And m(j) <> "s" And m(j) <> "n") Then 'consonnes doubles
                                        k = 1
                                    ElseIf m(j) = m(j + 1) And (m(j) = "n" Or m(j) = "m") Then 'ennuyer pas couper (peut importe le e muet)
                                        ' A word starting with "enn" or "emm" keeps the cut
                                        ' between the doubled letters, except the listed forms of
                                        ' ennemi. j=3 after "'e" covers the same start behind an
                                        ' elided article.
                                        If j = 1 And m(j - 1) = "e" And m <> "ennemie" And m <> "ennemies" And m <> "ennemi" And m <> "ennemis" Then
                                            k = 2
                                        ElseIf j = 3 Then
                                            If m(j - 1) = "e" And m(j - 2) = "'" Then
                                                k = 2
                                            Else
                                                k = 1
                                            End If
                                        Else
                                            k = 1
                                        End If
                                    ElseIf m(j) = m(j + 1) And m(j) = "l" Then
                                        ' For a doubled l after e, no cut is made when e follows
                                        ' the "ll", otherwise k=1. The j <= total - 2 test keeps
                                        ' m(j+2) inside the word.
                                        If m(j - 1) = "e" And j <= total - 2 Then
                                            If m(j + 2) = "e" Then
                                                k = 0
                                            Else
                                                k = 1
                                            End If
                                        ElseIf j > 1 Then
                                            If consonnes.Contains(m(j - 2)) Then
                                                k = 1
                                            ElseIf (m(j - 2) = "a" Or m(j - 2) = "e" Or m(j - 2) = "œ") And m(j - 1) = "i" Then
                                                ' k=5 cuts before the i that precedes "ll" after a,
                                                ' e or œ, so "ill" starts the next syllable.
                                                k = 5
                                            ElseIf j > 2 Then
                                                If (m(j - 1) = "i" Or m(j - 2) = "u") And (m(j - 3) = "q" Or m(j - 3) = "g") Then
                                                    k = 1
                                                Else
                                                    k = 0
                                                End If
                                            Else
                                                k = 0
                                            End If

                                        ElseIf m(j - 1) <> "e" Then
                                            k = 1
                                        End If
                                    ElseIf m(j) = m(j + 1) And (m(j) = "r" Or m(j) = "t" Or m(j) = "s") And m(j - 1) <> "e" Then 'consonnes doubles
                                        k = 1
                                    ElseIf j = 2 AndAlso (m(j) = m(j + 1) And m(j) = "s" And m(j - 1) = "e" And m(j - 2) = "r") Then
                                        'map reservoirs
                                        k = 1
                                    ElseIf j = 2 AndAlso (m(j) = m(j + 1) And m(j) = "s" And m(j - 1) = "e" And m(j - 2) = "d" And (m = "dessus" Or m = "dessous")) Then
                                        k = 1
                                    ElseIf m(j + 1) = "r" And (m(j) = "b" Or m(j) = "c" Or m(j) = "d" Or m(j) = "f" Or m(j) = "g" Or m(j) = "k" Or m(j) = "p" Or m(j) = "t" Or m(j) = "v") Then
                                        k = 1
                                    ElseIf m(j + 1) = "l" And (m(j) = "b" Or m(j) = "c" Or m(j) = "d" Or m(j) = "f" Or m(j) = "g" Or m(j) = "k" Or m(j) = "p" Or m(j) = "t" Or m(j) = "v") Then
                                        k = 1
                                    ElseIf m(j + 1) = "h" Then
                                        k = 1
                                    ElseIf m(j) = "g" And m(j + 1) = "n" Then
                                        k = 1
                                    ElseIf j + 2 < total Then
                                        If (m(j) = "n" And m(j + 1) = "s" And m(j + 2) = "l") Then
                                            k = 4
                                        ElseIf consonnes.Contains(m(j + 2)) And m(j + 2) <> "l" And m(j + 2) <> "r" And m(j + 2) <> "h" Then
                                            k = 4
                                        End If
                                    End If
                                ElseIf j + 2 < total Then
                                    If (m(j) = "n" And m(j + 1) = "s" And m(j + 2) = "l") Then
                                        k = 4
                                    ElseIf consonnes.Contains(m(j + 2)) And m(j + 2) <> "l" And m(j + 2) <> "r" And m(j + 2) <> "h" Then
                                        k = 4
                                    End If
                                End If
                            End If
                        End If
                    ElseIf m(j) = "ï" Or m(j) = "ü" Or m(j) = "ë" Then
                        k = 1
                    Else
                        'Gestion des suites de voyelles
                        If voyelles1.Contains(m(j)) And voyelles1.Contains(m(j - 1)) And m(j) <> m(j - 1) And Not (m(j) = "e" And m(j - 1) = "o") And Not (j > 1 AndAlso m(j - 2) = "g") Then 'éviter les pb de syllabes comme cheval-r
                            ' These exact words are excluded because their e sits at index 0,
                            ' where the "eau" grouping rule below cannot fire, since j starts at
                            ' 1.
                            If m <> "eau" And m <> "eaux" Then
                                k = 1
                            End If
                        ElseIf j > 1 AndAlso (voyelles1.Contains(m(j)) AndAlso voyelles2.Contains(m(j - 1)) AndAlso m(j - 2) <> "q" AndAlso m(j - 2) <> "g") Then
                            k = 1
                        Else
                            ' The é rule at the end of this block overrides any k set above it.
                            ' k=2 cuts after m(j) and skips m(j+1); k=6 cuts at the same place but
                            ' still evaluates m(j+1).
                            If j + 1 <= total Then
                                If m(j) = "y" And m(j + 1) = "i" Then
                                    k = 6
                                ElseIf m(j) = "u" And voyelles.Contains(m(j + 1)) And m(j + 1) <> "y" And m(j + 1) <> "i" And m(j - 1) <> "q" And m(j - 1) <> "g" And m(j - 1) <> "c" Then
                                    'si u vélaire
                                    k = 2
                                ElseIf m(j) = "u" And m(j + 1) = "i" And m(j - 1) <> "q" And m(j - 1) <> "g" Then
                                    k = 6
                                ElseIf m(j) = "u" And voyelles.Contains(m(j + 1)) And m(j + 1) <> "e" And m(j - 1) = "c" Then
                                    k = 2
                                ElseIf j + 2 <= total Then
                                    If m(j) = "u" And m(j + 1) = "e" And m(j - 1) = "c" And m(j + 2) = "i" Then 'reçu
                                        k = 0
                                    ElseIf m(j) = "u" And m(j + 1) = "e" And m(j - 1) = "c" And m(j + 2) <> "i" Then 'reçu
                                        k = 2
                                    End If
                                End If
                                If m(j) = "é" And voyelles.Contains(m(j + 1)) Then
                                    k = 2
                                End If
                            End If
                            ' Each "j = j + n" with Continue For steps past a letter group such as
                            ' eau, ieu, ion or oin without cutting, and it discards any k already
                            ' chosen for this letter.
                            If j + 2 <= total Then
                                'facebook, ordinateur
                                If (m(j) = "i" Or m(j) = "y") And m(j + 1) = "e" And m(j + 2) = "r" And j = total - 2 Then
                                    k = 2
                                ElseIf m(j) = "u" And m(j + 1) = "e" And m(j + 2) = "r" And j = total - 2 And m(j - 1) <> "q" And m(j - 1) <> "g" Then
                                    k = 2
                                ElseIf m(j) = "e" And m(j + 1) = "u" And m(j + 2) = "r" And j > 1 AndAlso (m(j - 1) = "u" And m(j - 2) <> "q" And m(j - 2) <> "g") Then 'j'ai piqueur
                                    k = 1
                                ElseIf m(j) = "e" And m(j + 1) = "a" And m(j + 2) = "u" Then
                                    j = j + 2
                                    Continue For
                                ElseIf m(j) = "i" And m(j + 1) = "e" And m(j + 2) = "u" Then
                                    j = j + 2
                                    Continue For
                                ElseIf m(j) = "i" And m(j + 1) = "e" And m(j + 2) = "n" And j = total - 2 Then
                                    j = j + 1
                                    Continue For
                                ElseIf m(j) = "i" And m(j + 1) = "o" And m(j + 2) = "n" Then
                                    ' "ionn" is cut after the i; any other "ion" is kept together
                                    ' by skipping ahead.
                                    If j + 3 <= total AndAlso m(j + 3) = "n" Then
                                        k = 2
                                    Else
                                        j = j + 1
                                        Continue For
                                    End If
                                ElseIf m(j) = "o" And m(j + 1) = "i" And m(j + 2) = "n" Then
                                    j = j + 1
                                    Continue For
                                End If
                            End If
                            ' An i-like letter followed by "en" stays one group before d, after b,
                            ' in a final "ens" or in a final "vent", by skipping past the e.
                            If j + 3 <= total Then 'si
                                If voyellesI.Contains(m(j)) And m(j + 1) = "e" And m(j + 2) = "n" And m(j + 3) = "d" Then
                                    j = j + 1
                                    Continue For
                                ElseIf voyellesI.Contains(m(j)) And m(j + 1) = "e" And m(j + 2) = "n" And m(j - 1) = "b" Then 'si bien
                                    j = j + 1
                                    Continue For
                                ElseIf voyellesI.Contains(m(j)) And m(j + 1) = "e" And m(j + 2) = "n" And m(j + 3) = "s" And j = total - 3 Then
                                    j = j + 1
                                    Continue For
                                ElseIf voyellesI.Contains(m(j)) And m(j + 1) = "e" And m(j + 2) = "n" And m(j + 3) = "t" And m(j - 1) = "v" And j = total - 3 Then 'vivent
                                    j = j + 1
                                    Continue For
                                End If
                            End If
                        End If

                    End If

                    ' With pos as the start of the pending syllable: 1 cuts before m(j); 2 cuts
                    ' after m(j) and skips m(j+1); 3 cuts before m(j) and skips m(j+1); 4 cuts
                    ' after m(j+1) and skips two letters; 5 cuts before m(j-1); 6 cuts after m(j).
                    ' Raising j inside the For loop moves the next iteration forward by the same
                    ' amount.
                    Select Case k
                        Case 1
                            listeSyllabe.Add(m.Substring(pos, j - pos))
                            pos = j
                        Case 2
                            j += 1
                            listeSyllabe.Add(m.Substring(pos, j - pos))
                            pos = j
                        Case 3
                            listeSyllabe.Add(m.Substring(pos, j - pos))
                            pos = j
                            j += 1
                        Case 4
                            j += 2
                            listeSyllabe.Add(m.Substring(pos, j - pos))
                            pos = j
                        Case 5
                            'docteur
                            listeSyllabe.Add(m.Substring(pos, j - 1 - pos))
                            pos = j - 1

                        Case 6
                            'lieu
                            listeSyllabe.Add(m.Substring(pos, j + 1 - pos))
                            pos = j + 1
                    End Select
                Next
                ' When the last cut left pos on the final letter and that letter is a consonant,
                ' the letter joins the previous syllable instead of standing alone. For a
                ' five-letter word ending in s with pos = 4, the s is appended to the previous
                ' piece.
                Dim dernieres As Integer = listeSyllabe.Count - 1
                If pos = total And dernieres >= 0 And consonnes.Contains(m(total)) Then
                    listeSyllabe.Item(dernieres) = listeSyllabe.Item(dernieres) & m(total)
                Else
                    listeSyllabe.Add(m.Substring(pos, total - pos + 1))
                End If
                ' The syllables are joined with "/" and split again below, so their lengths add up
                ' to the word's length and give consecutive positions.
                texteSyllabe = listeSyllabe(0)

                'Separateur
                For j = 1 To listeSyllabe.Count() - 1
                    texteSyllabe = texteSyllabe & "/" & listeSyllabe(j)
                Next

                'Coloriage du Mot Syllabe
                total = depart
                texteSyllabeSplited = texteSyllabe.Split("/")
                For k = 0 To UBound(texteSyllabeSplited)
                    taillesyl = texteSyllabeSplited(k).Length
                    ' CChar keeps only the first character of the piece, so a syllable starting
                    ' with one of these marks is not painted and does not advance the alternation,
                    ' but its length still moves the position on.
                    If Not delimiteurs2.Contains(CChar(texteSyllabeSplited(k))) Then
                        If VariablesGlobales.SyllabeGras Then
                            colorierSyl(total + placeMots(i), taillesyl, couleurmuette, gras)
                            gras = Not gras
                        Else
                            ' couleur is a module field, so the alternation continues across words
                            ' and into the next call of syllabiser.
                            If couleur = 0 Then
                                colorierSyl(total + placeMots(i), taillesyl, couleur1)
                            Else
                                colorierSyl(total + placeMots(i), taillesyl, couleur2)
                            End If
                        End If
                        couleur = couleur + 1
                        If couleur = 2 Then couleur = 0
                    End If
                    total = total + taillesyl
                Next

            End If
        Next i

        '-------------
        'couleur muette
        FonctionSon.traitementMuette(VariablesGlobales.MuettesDefaut, depart)
        '-------------

    End Sub

    ''' <summary>
    ''' Paints document characters from debut up to, but not including, debut + taillesyl, after
    ''' ToOle converts the colour into the integer Word expects. This method only switches bold and
    ''' underline on and does not clear them.
    ''' </summary>
    Sub colorierSyl(debut As Integer, taillesyl As Integer, couleur As System.Drawing.Color, Optional gras As Boolean = False)
        Dim ColorI As Integer
        ColorI = System.Drawing.ColorTranslator.ToOle(couleur)
        With Globals.ThisAddIn.Application.ActiveDocument.Range(debut, debut + taillesyl)
            .Font.Color = ColorI
            If gras = True Then
                .Font.Bold = True
                .Font.Underline = True
            End If
        End With
    End Sub

End Module
