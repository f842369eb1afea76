Imports WordSyllabes

''' <summary>
''' Each test starts from files that it writes or deletes itself, and both tests change the shared
''' globals of VariablesGlobales, so their assertions depend on the values that they set first.
''' </summary>
Public Class DemarrageTests
    <Fact>
    Sub Le_demarrage_lit_les_mots_outils_et_les_preferences_enregistrees()
        Demarrer("texte")
        Syllabe1Defaut = Color.Green
        Syllabe2Defaut = Color.Orange
        MuettesDefaut = Color.Pink
        SyllabeGras = True
        ' The preferences are saved while the four globals hold known values, and the words file
        ' is written by hand, so the next start has both files to read.
        Globals.ThisAddIn.sauvegarderPreferences()
        IO.File.WriteAllLines(MotsOutils, {"le", "été"}, Text.Encoding.UTF8)
        ' Syllabe1Defaut and SyllabeGras are changed after saving, so they can only come back
        ' through the next start reading the preferences file.
        Syllabe1Defaut = Color.Empty
        SyllabeGras = False

        ' With garder True, the files written above are not deleted, which the ordinary Demarrer
        ' call does.
        Demarrer("texte", garder:=True)
        Assert.Equal({"le", "été"}, Globals.ThisAddIn.liste_outils)
        Assert.Equal({Color.Green.ToArgb(), Color.Orange.ToArgb(), Color.Pink.ToArgb()},
                     {Syllabe1Defaut.ToArgb(), Syllabe2Defaut.ToArgb(), MuettesDefaut.ToArgb()})
        Assert.True(SyllabeGras)
    End Sub

    <Fact>
    Sub Sans_fichiers_la_liste_est_vide_et_les_preferences_par_defaut_s_appliquent()
        ' These values are the opposite of the expected results, so a start without files must set
        ' distinct, non-empty colours and clear SyllabeGras for the test to pass.
        Syllabe1Defaut = Color.Empty
        MuettesDefaut = Color.Empty
        SyllabeGras = True
        Demarrer("texte")
        Assert.Empty(Globals.ThisAddIn.liste_outils)
        Assert.NotEqual(Syllabe1Defaut, Syllabe2Defaut)
        Assert.False(Syllabe1Defaut.IsEmpty OrElse Syllabe2Defaut.IsEmpty OrElse MuettesDefaut.IsEmpty)
        Assert.False(SyllabeGras)
    End Sub
End Class
