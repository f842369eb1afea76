Imports WordSyllabes
Imports System.Xml.Linq

Public Class RubanTests
    <Fact>
    Sub Le_ruban_a_un_bouton_par_commande_relie_a_son_rappel()
        Dim ruban = Demarrer("texte")
        Dim ns As XNamespace = "http://schemas.microsoft.com/office/2009/07/customui"
        ' Only the button elements in the 2009/07 customUI namespace are taken, in document order.
        ' So the label list below checks both the count and the order of the nine commands.
        Dim boutons = XDocument.Parse(ruban.GetCustomUI("Microsoft.Word.Document")).Descendants(ns + "button").ToList()
        Assert.Equal({"Syllabes", "Sons", "Groupes de consonnes", "Lettres", "Effacer la mise en forme", "Palette des sons",
                      "Palette des syllabes", "Préférences", "Mots outils"}, boutons.Select(Function(b) b.Attribute("label").Value))
        For Each b In boutons
            ' GetMethod looks the onAction name up among public methods of Ribbon. If the callback
            ' is missing, the call returns Nothing and GetParameters throws. Single() also fails
            ' unless the callback takes exactly one parameter.
            Dim rappel = GetType(Ribbon).GetMethod(b.Attribute("onAction").Value)
            Assert.Equal(GetType(Microsoft.Office.Core.IRibbonControl), rappel.GetParameters().Single().ParameterType)
        Next
    End Sub

    <Fact>
    Sub Un_second_clic_montre_le_meme_dialogue_avec_ses_cases()
        Dim ruban = Demarrer("texte")
        ' The first handler checks CheckBoxA and then cancels. The second records whether the box
        ' is still checked. Assert.Same proves the same form instance is shown again, and coche
        ' proves Cancel did not undo the change.
        Dim premier As Phoneme = Nothing, second As Phoneme = Nothing, coche As Boolean
        Quand(Of Phoneme)(Sub(f)
                              premier = f
                              f.CheckBoxA.Checked = True
                              f.Cancel.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        Quand(Of Phoneme)(Sub(f)
                              second = f
                              coche = f.CheckBoxA.Checked
                              f.Cancel.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        Assert.Same(premier, second)
        Assert.True(coche)
    End Sub

    ''' <summary>
    ''' Shown again, the palette takes the entries of the last run when its window is activated,
    ''' and a button past them keeps nothing of an earlier run; with no window manager under Xvfb,
    ''' the test activates it as the window manager does.
    ''' </summary>
    <Fact>
    Sub La_palette_des_sons_montree_a_nouveau_reprend_le_dernier_passage()
        Dim ruban = Demarrer("texte")
        ' Calling Form.OnActivated by reflection still dispatches to an override in the palette,
        ' if there is one, just as a real activation would.
        Dim activer = Sub(palette As PaletteSon2) GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(palette, {EventArgs.Empty})
        ' The first run has two sound entries and an empty name in the third slot. No group
        ' entries are set, since the first group slot has an empty name.
        DefPaletteSon1(0).nom = "[a] a"
        DefPaletteSon1(0).couleur = Color.Purple
        DefPaletteSon1(1).nom = "[i] i"
        DefPaletteSon1(1).couleur = Color.Orange
        DefPaletteSon1(2).nom = ""
        DefPaletteSon2(0).nom = ""
        ruban.PaletteSons_Click(Nothing)
        activer(Palette(Of PaletteSon2)())
        ' Emptying the second slot leaves one entry for the second run. Son2 must then match the
        ' unused Son3, not keep the Orange from the first run.
        DefPaletteSon1(1).nom = ""
        ruban.PaletteSons_Click(Nothing)
        Dim p = Palette(Of PaletteSon2)()
        activer(p)
        Assert.Equal(Color.Purple, p.Son1.BackColor)
        Assert.Equal(p.Son3.BackColor, p.Son2.BackColor)
        p.Fermer.PerformClick()
    End Sub
End Class
