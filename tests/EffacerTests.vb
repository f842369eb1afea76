Imports Word = Microsoft.Office.Interop.Word

Public Class EffacerTests
    <Fact>
    Sub Effacer_remet_le_document_entier_en_texte_simple_sans_selection()
        ' "la tablette" has 11 characters, so each string of 11 dots means every character is back
        ' to automatic colour, automatic shading, and no bold or underline.
        Dim ruban = Demarrer("la tablette")
        ruban.Syllabes_Click(Nothing)
        Document.Range(0, 2).Shading.BackgroundPatternColor = Word.WdColor.wdColorWhite
        Document.Range(3, 5).Font.Bold = True
        ' The selection is still the empty one at position 0, so Effacer has to reset the whole
        ' document, including the shading and bold set by hand.
        ruban.Effacer_Click(Nothing)
        Assert.Equal("...........", Couleurs())
        Assert.Equal("...........", Fonds())
        Assert.Equal("...........", Dessin(Function(r) If(r.Font.Bold OrElse r.Font.Underline, "G"c, "."c)))
    End Sub

    <Fact>
    Sub Effacer_ne_touche_que_la_selection_de_plus_d_un_caractere()
        Dim ruban = Demarrer("abcdef")
        Document.Range().Font.Color = Word.WdColor.wdColorWhite
        ' The range from 2 to 4 covers "c" and "d" only, so only those two lose their white
        ' colour: "11..11".
        Selectionner(2, 4)
        ruban.Effacer_Click(Nothing)
        Assert.Equal("11..11", Couleurs(Color.White))
        ' A one-character selection is handled like no selection, so the whole document is reset.
        Selectionner(0, 1)
        ruban.Effacer_Click(Nothing)
        Assert.Equal("......", Couleurs(Color.White))
    End Sub
End Class
