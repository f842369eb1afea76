Public Class SonsTests
    <Fact>
    Sub Sons_colore_chaque_son_coche_et_le_note_pour_la_palette()
        Dim ruban = Demarrer("maman chante")
        Quand(Of WordSyllabes.Phoneme)(Sub(f)
                                            f.CheckBoxAN.Checked = True
                                            f.CouleurAN.BackColor = Color.Green
                                            f.col.Checked = True
                                            f.OK.PerformClick()
                                        End Sub)
        ruban.Sons_Click(Nothing)
        Assert.Equal("...11...11..", Couleurs(Color.Green))
        Assert.Equal("[ã] an/m, en/m", WordSyllabes.DefPaletteSon1(0).nom)
        Assert.Equal(Color.Green, WordSyllabes.DefPaletteSon1(0).couleur)
        Assert.Equal("", WordSyllabes.DefPaletteSon1(1).nom)
    End Sub
End Class
