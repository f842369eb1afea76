Imports WordSyllabes

Public Class LettresTests
    <Fact>
    Sub Lettres_A_C_et_ET_colorent_leurs_formes_accentuees()
        ' The characters run Ç0 a1 _2 v3 a4 _5 à6 _7 c8 ô9 t10 é11 ,12 _13 p14 è15 r16 e17. The
        ' capital Ç at 0 is coloured as well, so the c letters include the capital cedilla form.
        Dim ruban = Demarrer("Ça va à côté, père")
        Quand(Of BtLettres)(Sub(f)
                                f.LettreA.Checked = True
                                f.LettreC.Checked = True
                                f.LettreET.Checked = True
                                f.CouleurLettres.BackColor = Color.Green
                                f.col.Checked = True
                                f.OK.PerformClick()
                            End Sub)
        ' With col ticked, the chosen green goes into the font colour of every matching letter.
        ruban.Lettres_Click(Nothing)
        ' a|à|â|c|ç|é|è|ê|ë: no plain e, no o.
        Assert.Equal("11..1.1.1..1...1..", Couleurs(Color.Green))
    End Sub

    <Fact>
    Sub Voyelles_en_gras_sans_couleur_quand_Couleur_n_est_pas_coche()
        ' In "ami", a and i are vowels and m is not, so the expected bold pattern is "G.G".
        Dim ruban = Demarrer("ami")
        Quand(Of BtLettres)(Sub(f)
                                f.Voyelles.Checked = True
                                f.gras.Checked = True
                                f.OK.PerformClick()
                            End Sub)
        ruban.Lettres_Click(Nothing)
        Assert.Equal("G.G", Dessin(Function(r) If(r.Font.Bold, "G"c, "."c)))
        ' Since col was not ticked, bold is the only mark, and no character gets a font colour.
        Assert.Equal("...", Couleurs())
    End Sub
End Class
