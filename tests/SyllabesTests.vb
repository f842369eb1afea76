Public Class SyllabesTests
    ''' <summary>
    ''' The syllable colours alternate from one run to the next, so "1" is whichever comes first.
    ''' </summary>
    Private Shared Function Alterne(dessin As String) As String
        If dessin.IndexOfAny({"1"c, "2"c}) >= 0 AndAlso dessin(dessin.IndexOfAny({"1"c, "2"c})) = "2"c Then
            Return dessin.Replace("1", "x").Replace("2", "1").Replace("x", "2")
        End If
        Return dessin
    End Function

    <Fact>
    Sub Syllabes_colore_les_syllabes_en_alternance_et_les_muettes()
        Dim ruban = Demarrer("la tablette des chats")
        WordSyllabes.Globals.ThisAddIn.liste_outils.Add("la")
        ruban.Syllabes_Click(Nothing)
        Assert.Equal("...11222211.222.11133", Alterne(Couleurs(Color.Blue, Color.Red, Color.Gray)))
    End Sub
End Class
