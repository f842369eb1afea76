Imports WordSyllabes

Public Class MotsOutilsTests
    <Fact>
    Sub Les_mots_outils_ajoutes_sont_sautes_aussi_apres_un_redemarrage()
        Dim ruban = Demarrer("le chat")
        ' The count starts at -1, so the value 0 checked below can only come from the dialog
        ' itself.
        Dim apresAnnuler = -1
        Quand(Of SetUpMotsOutils)(Sub(f)
                                      f.TextBoxAjouterMot.Text = "chien"
                                      f.ButtonAjouterMot.PerformClick()
                                      f.Cancel.PerformClick()
                                      ' The count is read after Cancel: the word added before it
                                      ' must not stay in the list.
                                      apresAnnuler = f.MotsOutil.Items.Count
                                  End Sub)
        ruban.MotsOutils_Click(Nothing)
        Assert.Equal(0, apresAnnuler)
        Quand(Of SetUpMotsOutils)(Sub(f)
                                      f.TextBoxAjouterMot.Text = "chat"
                                      f.ButtonAjouterMot.PerformClick()
                                      f.TextBoxAjouterMot.Text = "le"
                                      f.ButtonAjouterMot.PerformClick()
                                      ' "le" is added and then removed, so "chat" is the only word
                                      ' left, both in liste_outils and in MotsOutils.txt.
                                      f.MotsOutil.SelectedItem = "le"
                                      f.ButtonSupprimerMot.PerformClick()
                                      f.OK.PerformClick()
                                  End Sub)
        ruban.MotsOutils_Click(Nothing)
        Assert.Equal({"chat"}, Globals.ThisAddIn.liste_outils)
        Assert.Equal({"chat"}, IO.File.ReadAllLines(MotsOutils))
        ' The restart keeps the files, so "chat" can only be skipped because it was read back from
        ' MotsOutils.txt. "le" is no longer skipped and takes one syllable colour on both letters,
        ' as "11" or "22".
        Demarrer("le chat", garder:=True).Syllabes_Click(Nothing)
        ' "chat" keeps no syllable colour and no silent t.
        Assert.Matches("^(11|22)\.\.\.\.\.$", Couleurs(Syllabe1Defaut, Syllabe2Defaut, MuettesDefaut))
    End Sub
End Class
