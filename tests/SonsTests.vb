Imports WordSyllabes

Public Class SonsTests
    <Fact>
    Sub Sons_colore_chaque_son_coche_et_le_note_pour_la_palette()
        ' MuettesDefaut is captured so the end of the test can check that the cancelled colour
        ' chooser on CouleurMuette left it unchanged.
        Dim ruban = Demarrer("maman chante")
        Dim muette = MuettesDefaut
        Quand(Of Phoneme)(Sub(f)
                              f.CheckBoxAN.Checked = True
                              f.CouleurAN.BackColor = Color.Green
                              ' Each AnnulerCouleur cancels the colour chooser opened by the next
                              ' click. So CouleurAN keeps the Green set just before.
                              AnnulerCouleur()
                              f.CouleurAN.PerformClick()
                              AnnulerCouleur()
                              f.CouleurMuette.PerformClick()
                              f.col.Checked = True
                              f.OK.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        ' In "maman chante" only the two "an" spellings are coloured, at indexes 3-4 and 8-9.
        Assert.Equal("...11...11..", Couleurs(Color.Green))
        ' The checked sound fills palette slot 0 with its full name and colour. The empty name of
        ' slot 1 shows that no other entry was recorded.
        Assert.Equal("[ã] an/m, en/m", DefPaletteSon1(0).nom)
        Assert.Equal(Color.Green, DefPaletteSon1(0).couleur)
        Assert.Equal("", DefPaletteSon1(1).nom)
        Assert.Equal(muette, MuettesDefaut)
    End Sub

    <Fact>
    Sub Le_son_e_ouvert_colore_le_e_devant_ss_suivi_de_es()
        ' With only AI checked and its colour untouched, the e before "ss" is coloured Red
        ' ("..1...."). The e of the final "es" is not coloured.
        Dim ruban = Demarrer("presses")
        Quand(Of Phoneme)(Sub(f)
                              f.CheckBoxAI.Checked = True
                              f.col.Checked = True
                              f.OK.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        Assert.Equal("..1....", Couleurs(Color.Red))
    End Sub

    <Fact>
    Sub Surligne_met_la_couleur_en_fond_et_gras_souligne_s_ajoutent()
        ' With Surligne checked, the colour goes to the background of both m's ("1.1.."), and no
        ' font colour is set. Bold and underline are added to the same letters.
        Dim ruban = Demarrer("maman")
        Quand(Of Phoneme)(Sub(f)
                              f.CheckBoxM.Checked = True
                              f.CouleurM.BackColor = Color.Yellow
                              f.Surligne.Checked = True
                              f.gras.Checked = True
                              f.souligne.Checked = True
                              f.OK.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        Assert.Equal(".....", Couleurs())
        Assert.Equal("1.1..", Fonds(Color.Yellow))
        Assert.Equal("G.G..", Dessin(Function(r) If(r.Font.Bold AndAlso r.Font.Underline, "G"c, "."c)))
    End Sub

    <Fact>
    Sub Au_plus_dix_sons_vont_a_la_palette_mais_tous_sont_colores()
        ' With every case checked, only ten entries reach the palette, slots 0 to 9, ending with
        ' "[y] u", and "[ŋ] ing" is left out. The "ng" of "parking" is still coloured Green at
        ' indexes 5-6.
        Dim ruban = Demarrer("parking")
        Quand(Of Phoneme)(Sub(f)
                              CasesDesSons(f).ForEach(Sub(c) c.Checked = True)
                              f.CouleurING.BackColor = Color.Green
                              f.col.Checked = True
                              f.OK.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        Assert.Equal("[y] u", DefPaletteSon1(9).nom)
        Assert.DoesNotContain(DefPaletteSon1, Function(d) d.nom = "[ŋ] ing")
        ' Replace turns any '?' in the pattern into '.', so the other sounds' colours do not
        ' matter and only the Green positions are compared.
        Assert.Equal(".....11", Couleurs(Color.Green).Replace("?", "."))
    End Sub

    <Fact>
    Sub Sons_enregistre_et_recharge_les_36_couleurs()
        ' Each button gets a distinct colour whose channels stay within 0-255. For k = 35, red is
        ' 245 and green is 215. After saving, all buttons are whitened so that only the reload can
        ' bring the values back.
        Dim ruban = Demarrer("texte")
        Dim fichier = FichierTemporaire()
        Dim avant As List(Of Integer) = Nothing, apres As List(Of Integer) = Nothing
        Quand(Of Phoneme)(Sub(f)
                              Dim boutons = BoutonsDeCouleur(f, True)
                              For k = 0 To boutons.Count - 1
                                  boutons(k).BackColor = Color.FromArgb(k * 7, 250 - k, 100)
                              Next
                              avant = Argb(boutons)
                              RepondreFichier(fichier)
                              f.EnregistrerConfig.PerformClick()
                              boutons.ForEach(Sub(b) b.BackColor = Color.White)
                              RepondreFichier(fichier)
                              f.ChargerCouleur.PerformClick()
                              apres = Argb(boutons)
                              f.Cancel.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        Assert.Equal(36, avant.Count)
        Assert.Equal(avant, apres)
        ' Saving also records the chosen path in SauvegardeSon1.
        Assert.Equal(fichier, SauvegardeSon1)
    End Sub

    <Fact>
    Sub Sons_enregistre_et_recharge_les_35_cases()
        ' Every third case is checked (k = 0, 3, 6, …). After saving, BtnDeselectionner clears
        ' them all, so the matching lists after reloading show that the file restored every case.
        Dim ruban = Demarrer("texte")
        Dim fichier = FichierTemporaire()
        Dim avant As List(Of Boolean) = Nothing, apres As List(Of Boolean) = Nothing
        Quand(Of Phoneme)(Sub(f)
                              Dim cases = CasesDesSons(f)
                              For k = 0 To cases.Count - 1
                                  cases(k).Checked = (k Mod 3 = 0)
                              Next
                              avant = cases.Select(Function(c) c.Checked).ToList()
                              RepondreFichier(fichier)
                              f.EnregistrerSelection.PerformClick()
                              f.BtnDeselectionner.PerformClick()
                              RepondreFichier(fichier)
                              f.ChargerSelection.PerformClick()
                              apres = cases.Select(Function(c) c.Checked).ToList()
                              f.Cancel.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        Assert.Equal(35, avant.Count)
        Assert.Equal(avant, apres)
    End Sub
End Class

''' <summary>
''' Another type in a colour file: a list of colours that would load if the binders let it in.
''' </summary>
<Serializable>
Public Class ListeDerivee
    Inherits List(Of String)
End Class

''' <summary>
''' The file holds a BinaryFormatter stream of a ListeDerivee with 36 colour strings, a type
''' different from the one the dialogs expect.
''' </summary>
Public Class FichiersTests
    <Fact>
    Sub Les_deux_dialogues_refusent_un_fichier_d_un_autre_type()
        Dim autre = FichierTemporaire()
        Using flux = IO.File.Create(autre)
            Dim liste As New ListeDerivee
            liste.AddRange(Enumerable.Repeat("#123456", 36))
            Dim formateur As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            formateur.Serialize(flux, liste)
        End Using
        Dim ruban = Demarrer("texte")
        Dim messages As New List(Of Func(Of Boolean))
        Dim avant As New List(Of List(Of Integer)), apres As New List(Of List(Of Integer))
        ' The colours are read before and after loading the foreign file. The message that appears
        ' is closed, and the dialog is then cancelled.
        Dim charger = Sub(f As Form, bouton As Button, annuler As Button)
                          avant.Add(Argb(BoutonsDeCouleur(f, True)))
                          RepondreFichier(autre)
                          messages.Add(FermerMessage())
                          bouton.PerformClick()
                          apres.Add(Argb(BoutonsDeCouleur(f, True)))
                          annuler.PerformClick()
                      End Sub
        Quand(Of Phoneme)(Sub(f) charger(f, f.ChargerCouleur, f.Cancel))
        ruban.Sons_Click(Nothing)
        Quand(Of Phoneme2)(Sub(f) charger(f, f.ChargerCouleur, f.Cancel))
        ruban.Groupes_Click(Nothing)
        ' Each Func returned by FermerMessage is evaluated after both dialogs have run. Both must
        ' be True, and each dialog's colours must match before and after.
        Assert.Equal(2, messages.Count)
        Assert.True(messages(0)() AndAlso messages(1)())
        Assert.Equal(avant, apres)
    End Sub
End Class
