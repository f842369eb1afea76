Imports WordSyllabes

Public Class GroupesTests
    <Fact>
    Sub Groupes_colore_chaque_groupe_coche_et_les_muettes()
        ' The characters run l0 e1 _2 c3 r4 a5 b6 e7 _8 b9 l10 a11 n12 c13. The expected "cr" is
        ' at 3–4, "bl" is at 9–10, and the silent final c is at 13, while the e at 7 stays
        ' uncoloured.
        Dim ruban = Demarrer("le crabe blanc")
        Quand(Of Phoneme2)(Sub(f)
                               f.CheckBoxCR.Checked = True
                               f.CouleurCR.BackColor = Color.Green
                               ' The answer is queued before the click because the colour dialog
                               ' is modal. The green expected at 3–4 shows that Cancel keeps the
                               ' colour the button already had.
                               AnnulerCouleur()
                               f.CouleurCR.PerformClick()
                               f.CheckBoxBL.Checked = True
                               f.CouleurBL.BackColor = Color.Orange
                               f.CheckBoxMuette.Checked = True
                               f.CouleurMuette.BackColor = Color.Gray
                               f.Col.Checked = True
                               f.OK.PerformClick()
                           End Sub)
        ruban.Groupes_Click(Nothing)
        Assert.Equal("...11....22..3", Couleurs(Color.Green, Color.Orange, Color.Gray))
        ' The groups of the run are kept in order of their boxes in DefPaletteSon2, where
        ' PaletteSon2 reads them, with an empty name as the third entry.
        Assert.Equal({"cr", "bl", ""}, DefPaletteSon2.Take(3).Select(Function(d) d.nom))
    End Sub

    <Fact>
    Sub Groupes_enregistre_et_recharge_couleurs_et_cases_dans_le_fichier_choisi()
        Dim ruban = Demarrer("texte")
        Dim couleurs = FichierTemporaire(), selection = FichierTemporaire()
        ' Both Phoneme slots are blanked, so the last assertion shows that saving and loading in
        ' Phoneme2 leaves them empty.
        SauvegardeSon1 = ""
        SauvegardeSelection1 = ""
        Dim avant As List(Of Integer) = Nothing, apres As List(Of Integer) = Nothing
        Dim cochesAvant As List(Of Boolean) = Nothing, cochesApres As List(Of Boolean) = Nothing
        Quand(Of Phoneme2)(Sub(f)
                               Dim boutons = BoutonsDeCouleur(f, False)
                               Dim cases = CasesDesSons(f)
                               For k = 0 To boutons.Count - 1
                                   ' Each of the 14 buttons gets its own colour, from (0, 250, 30)
                                   ' for k = 0 to (117, 237, 30) for k = 13, and only even k is
                                   ' ticked, so a reload in the wrong order would not compare
                                   ' equal.
                                   boutons(k).BackColor = Color.FromArgb(k * 9, 250 - k, 30)
                                   cases(k).Checked = (k Mod 2 = 0)
                               Next
                               avant = Argb(boutons)
                               cochesAvant = cases.Select(Function(c) c.Checked).ToList()
                               ' Each file dialog is answered by a timer queued just before the
                               ' click that opens it, from inside that dialog's modal loop.
                               RepondreFichier(couleurs)
                               f.EnregistrerConfig.PerformClick()
                               RepondreFichier(selection)
                               f.EnregistrerSelection.PerformClick()
                               ' All colours are set to white and all ticks are cleared, so the
                               ' equality below can only come from the two files being loaded.
                               boutons.ForEach(Sub(b) b.BackColor = Color.White)
                               f.BtnDeselectionner.PerformClick()
                               RepondreFichier(couleurs)
                               f.ChargerCouleur.PerformClick()
                               RepondreFichier(selection)
                               f.ChargerSelection.PerformClick()
                               apres = Argb(boutons)
                               cochesApres = cases.Select(Function(c) c.Checked).ToList()
                               f.Cancel.PerformClick()
                           End Sub)
        ruban.Groupes_Click(Nothing)
        ' The colour file leaves out CouleurMuette, and the selection file leaves out
        ' CheckBoxMuette and the numbered boxes, which gives 14 buttons and 14 boxes.
        Assert.Equal(14, avant.Count)
        Assert.Equal(avant, apres)
        Assert.Equal(14, cochesAvant.Count)
        Assert.Equal(cochesAvant, cochesApres)
        Assert.True(IO.File.Exists(couleurs) AndAlso IO.File.Exists(selection))
        Assert.Equal("", SauvegardeSon1 & SauvegardeSelection1)
    End Sub
End Class
