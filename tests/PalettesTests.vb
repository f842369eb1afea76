Imports WordSyllabes

Public Class PalettesTests
    ''' <summary>
    ''' Bulle reads the palette's non-public instance field named "tooltip" plus the number by
    ''' reflection. It then asks that ToolTip for the text of the first control named "Son" plus the
    ''' number, searched through all nested controls. If no such control exists, the (0) index
    ''' throws and the test fails.
    ''' </summary>
    Private Shared Function Bulle(p As PaletteSon2, numero As Integer) As String
        Dim infobulle = DirectCast(GetType(PaletteSon2).GetField("tooltip" & numero, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(p), ToolTip)
        Return infobulle.GetToolTip(p.Controls.Find("Son" & numero, True)(0))
    End Function

    <Fact>
    Sub Palette_des_sons_reprend_Sons_puis_Groupes_et_colore_la_selection()
        Dim ruban = Demarrer("bon an")
        ' Quand is given the dialog actions before the ribbon click that opens the dialog. ON is
        ' checked before AN here, so the palette order checked below does not follow the order of
        ' checking.
        Quand(Of Phoneme)(Sub(f)
                              f.CheckBoxON.Checked = True
                              f.CouleurON.BackColor = Color.Blue
                              f.CheckBoxAN.Checked = True
                              f.CouleurAN.BackColor = Color.Green
                              f.OK.PerformClick()
                          End Sub)
        ruban.Sons_Click(Nothing)
        Quand(Of Phoneme2)(Sub(f)
                               f.CheckBoxBR.Checked = True
                               f.CouleurBR.BackColor = Color.Orange
                               f.OK.PerformClick()
                           End Sub)
        ruban.Groupes_Click(Nothing)
        ruban.Effacer_Click(Nothing)
        ruban.PaletteSons_Click(Nothing)
        Dim p = Palette(Of PaletteSon2)()
        ' The palette lists sounds before groups: AN in Green comes first, even though ON was
        ' checked first, then ON in Blue, then the group BR in Orange.
        Assert.Equal({Color.Green, Color.Blue, Color.Orange}, {p.Son1.BackColor, p.Son2.BackColor, p.Son3.BackColor})
        ' Each palette button's tooltip gives the entry's name, so Bulle(p, 1) must match the
        ' first colour's sound.
        Assert.Equal({"[ã] an/m, en/m", "[ɔ̃] on/m", "br"}, {Bulle(p, 1), Bulle(p, 2), Bulle(p, 3)})

        ' Clicking Son2 on "bon" colours it Blue and collapses the selection to its end, at 3 with
        ' empty text. That Blue is the "111" in the later patterns, since Effacer_Click cleared
        ' the earlier run.
        Selectionner(0, 3)
        p.Son2.PerformClick()
        Assert.Equal(3, Globals.ThisAddIn.Application.Selection.Start)
        Assert.Equal("", Globals.ThisAddIn.Application.Selection.Text)
        ' With index 1 chosen, Son1 on "an" puts Green in the background ("....11"), so "a" shows
        ' no font colour. Muette on "n" then changes only its font colour ("2") and leaves the
        ' Green background in place.
        p.ComboBox1.SelectedIndex = 1
        Selectionner(4, 6)
        p.Son1.PerformClick()
        Selectionner(5, 6)
        p.Muette.PerformClick()
        Assert.Equal("111..2", Couleurs(Color.Blue, MuettesDefaut))
        Assert.Equal("....11", Fonds(Color.Green))
        ' Back on index 0, Noir over "bo" (0..2) turns b and o Black ("22"), n stays Blue ("1")
        ' and the silent n keeps "3".
        p.ComboBox1.SelectedIndex = 0
        Selectionner(0, 2)
        p.Noir.PerformClick()
        Assert.Equal("221..3", Couleurs(Color.Blue, Color.Black, MuettesDefaut))
        p.Fermer.PerformClick()
        Assert.False(p.Visible)
    End Sub

    <Fact>
    Sub Palette_des_syllabes_applique_S1_S2_Muette_et_Noir()
        ' Each pair of "abcdef" gets one button: ab Syllabe1, cd Syllabe2, ef Muette, giving
        ' "112233". Noir over 1..3 then turns b and c black, giving "144233".
        Dim ruban = Demarrer("abcdef")
        ruban.PaletteSyllabes_Click(Nothing)
        Dim p = Palette(Of PaletteSyllabes2)()
        Selectionner(0, 2)
        p.Syllabe1.PerformClick()
        Selectionner(2, 4)
        p.Syllabe2.PerformClick()
        Selectionner(4, 6)
        p.Muette.PerformClick()
        Assert.Equal("112233", Couleurs(Syllabe1Defaut, Syllabe2Defaut, MuettesDefaut))
        Selectionner(1, 3)
        p.Noir.PerformClick()
        Assert.Equal("144233", Couleurs(Syllabe1Defaut, Syllabe2Defaut, MuettesDefaut, Color.Black))
        p.Fermer.PerformClick()
    End Sub
End Class
