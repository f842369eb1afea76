Imports WordSyllabes

Public Class PreferencesTests
    <Fact>
    Sub Preferences_OK_garde_les_couleurs_apres_un_redemarrage()
        Dim ruban = Demarrer("texte")
        ' AnnulerCouleur before clicking CouleurMuettes makes that colour chooser end without a
        ' choice. The Pink set just above is still what OK saves, and MuettesDefaut is later
        ' checked for it.
        Quand(Of PreferenceS)(Sub(f)
                                  f.CouleurSyllabe1.BackColor = Color.Green
                                  f.CouleurSyllabe2.BackColor = Color.Orange
                                  f.CouleurMuettes.BackColor = Color.Pink
                                  AnnulerCouleur()
                                  f.CouleurMuettes.PerformClick()
                                  f.OK.PerformClick()
                              End Sub)
        ruban.Preferences_Click(Nothing)
        ' Clearing Syllabe1Defaut before the restart with garder:=True means the Green seen
        ' afterwards must come from what OK stored, not from the value left in memory.
        Syllabe1Defaut = Color.Empty
        Demarrer("la table", garder:=True).Syllabes_Click(Nothing)
        ' The syllable colours alternate across runs, so "la table" may start with either colour.
        ' Both Green-first and Orange-first patterns are accepted.
        Assert.Matches("^(11\.22111|22\.11222)$", Couleurs(Color.Green, Color.Orange))
        Assert.Equal(Color.Pink.ToArgb(), MuettesDefaut.ToArgb())
    End Sub

    <Fact>
    Sub Le_mode_gras_tient_apres_un_redemarrage_et_Syllabes_le_suit()
        Dim ruban = Demarrer("texte")
        Quand(Of PreferenceS)(Sub(f)
                                  f.SyllabeEnGrasO.Checked = True
                                  f.OK.PerformClick()
                              End Sub)
        ruban.Preferences_Click(Nothing)
        ' The flag is reset in memory so that the restart has to restore bold mode from the
        ' settings OK saved.
        SyllabeGras = False
        Demarrer("la table", garder:=True).Syllabes_Click(Nothing)
        Assert.True(SyllabeGras)
        ' In bold mode the font colour stays black, and syllables are told apart by bold plus
        ' underline on every other syllable: "la" and "ble" marked, "ta" not.
        Assert.Equal("11.11111", Couleurs(Color.Black))
        Assert.Equal("GG...GGG", Dessin(Function(r) If(r.Font.Bold AndAlso r.Font.Underline, "G"c, "."c)))
    End Sub

    <Fact>
    Sub Parametres_par_defaut_remet_les_valeurs_par_defaut()
        Dim ruban = Demarrer("texte")
        ' Pink and bold are set before the dialog opens, so ParametreDefaut has to overwrite both.
        ' The button colour read right after it must be the default captured here.
        Dim defaut1 = Syllabe1Defaut
        Dim montre As Color
        SyllabeGras = True
        Syllabe1Defaut = Color.Pink
        Quand(Of PreferenceS)(Sub(f)
                                  f.ParametreDefaut.PerformClick()
                                  montre = f.CouleurSyllabe1.BackColor
                                  f.OK.PerformClick()
                              End Sub)
        ruban.Preferences_Click(Nothing)
        Assert.Equal(defaut1, montre)
        Assert.False(SyllabeGras)
    End Sub
End Class
