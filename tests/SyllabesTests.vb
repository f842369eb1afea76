Imports WordSyllabes

Public Class SyllabesTests
    ''' <summary>
    ''' The syllable colours alternate from one run to the next, so "1" is whichever comes first.
    ''' </summary>
    Private Shared Function Alterne(dessin As String) As String
        ' The first '1' or '2' decides: if it is '2', the digits are swapped through an 'x'
        ' placeholder. For example, "22.113" becomes "11.223", while '.' and '3' stay as they are.
        If dessin.IndexOfAny({"1"c, "2"c}) >= 0 AndAlso dessin(dessin.IndexOfAny({"1"c, "2"c})) = "2"c Then
            Return dessin.Replace("1", "x").Replace("2", "1").Replace("x", "2")
        End If
        Return dessin
    End Function

    ''' <summary>
    ''' The word cut where the syllable colour changes; silent letters stay in their syllable.
    ''' </summary>
    Private Shared Function Coupes(mot As String) As String
        ' A new piece starts where the digit changes, but '3' (silent) never starts one. Since
        ' courant starts as a space, the first character sets it without a slash. For "tablette"
        ' with pattern "11222213", the t at 6 brings a slash and the silent e stays in "te",
        ' giving "ta/blet/te".
        Demarrer(mot).Syllabes_Click(Nothing)
        Dim dessin = Couleurs(Syllabe1Defaut, Syllabe2Defaut, MuettesDefaut)
        Dim resultat = ""
        Dim courant = " "c
        For i = 0 To mot.Length - 1
            If dessin(i) <> "3"c AndAlso dessin(i) <> courant Then
                If i > 0 Then resultat &= "/"
                courant = dessin(i)
            End If
            resultat &= mot(i)
        Next
        Return resultat
    End Function

    <Fact>
    Sub Syllabes_colore_les_syllabes_en_alternance_et_les_muettes()
        Dim ruban = Demarrer("la tablette des chats")
        ' Once "la" is added to liste_outils, it is left uncoloured: the pattern starts with
        ' "...".
        Globals.ThisAddIn.liste_outils.Add("la")
        ruban.Syllabes_Click(Nothing)
        Assert.Equal("...11222211.222.11133", Alterne(Couleurs(Color.Blue, Color.Red, Color.Gray)))
    End Sub

    <Theory>
    <InlineData("tablette", "ta/blet/te")>
    <InlineData("chocolat", "cho/co/lat")>
    <InlineData("montre", "mon/tre")>
    <InlineData("abstrait", "abs/trait")>
    <InlineData("piano", "pi/a/no")>
    <InlineData("lion", "lion")>
    <InlineData("ennuyer", "en/nuy/er")>
    <InlineData("papillon", "pa/pi/llon")>
    <InlineData("agneau", "a/gneau")>
    Sub Les_coupes_suivent_les_regles_des_syllabes(mot As String, attendu As String)
        Assert.Equal(attendu, Coupes(mot))
    End Sub

    <Fact>
    Sub Les_lettres_muettes_des_fins_de_mots()
        ' Word reports font colours as OLE values, so MuettesDefaut is converted with ToOle before
        ' comparing. Each 'm' marks a silent final letter, such as the s of "ils" and "ent" of
        ' "jouent".
        Demarrer("ils jouent rapidement au grand parc tous les jours").Syllabes_Click(Nothing)
        Assert.Equal("..m....mmm..........m........m.........m.........m",
                     Dessin(Function(r) If(r.Font.Color = ColorTranslator.ToOle(MuettesDefaut), "m"c, "."c)))
    End Sub

    <Fact>
    Sub Syllabes_ne_traite_que_la_selection_de_plus_d_un_caractere()
        Dim ruban = Demarrer("la table du chat")
        ' Selectionner(3, 8) covers only "table". Its syllables are coloured, and every character
        ' outside the selection stays '.'.
        Selectionner(3, 8)
        ruban.Syllabes_Click(Nothing)
        Assert.Equal("...11222........", Alterne(Couleurs(Syllabe1Defaut, Syllabe2Defaut, MuettesDefaut)))
    End Sub
End Class
