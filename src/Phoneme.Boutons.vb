' Handles the clicks and check changes of the Phoneme form. The check boxes and colour buttons
' keep the user's choices in their own Checked and BackColor state, and OK or Cancel decides what
' happens next. Both OK and Cancel only hide the form, so the same instance keeps every check mark
' and chosen colour for the next time it is shown. OK also empties entries 0 to 9 of
' DefPaletteSon1, sets the shared index back to 0 and then calls traitementPhonemes, in that
' order. CouleurMuette is the one colour copied into a shared value, MuettesDefaut, which the Load
' handler copies back onto the button.
Partial Public Class Phoneme
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancel leaves DefPaletteSon1 untouched and does not call traitementPhonemes. It also undoes
    ''' nothing: boxes ticked and colours picked while the form was open stay on the controls and
    ''' show again next time.
    ''' </summary>
    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Hide()
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' The form is hidden first, so it is no longer on screen while DefPaletteSon1 is cleared
        ' and traitementPhonemes runs.
        Me.Hide()
        ' The counter is the field index, not a local variable, so this loop and whatever else
        ' uses index share the same value.
        index = 0
        ' The condition is tested after the body, so the body runs for index 0, 1, …, 9, which is
        ' ten passes. After the pass for 9, index becomes 10, the test 10 <= 9 fails and the loop
        ' ends.
        Do
            ' The name of each of the ten entries is reset to an empty string, whatever it held
            ' before OK was pressed.
            DefPaletteSon1(index).nom = ""
            ' New Color with no arguments gives a colour with no value set, the same as
            ' Color.Empty, so IsEmpty is True for every cleared entry.
            DefPaletteSon1(index).couleur = New System.Drawing.Color
            index += 1
        Loop While index <= 9
        ' The loop leaves index at 10. Resetting it to 0 means traitementPhonemes, and anything
        ' else that reads index afterwards, starts from 0 rather than 10.
        index = 0
        ' This runs only after all ten entries have been cleared, so traitementPhonemes sees
        ' entries 0 to 9 in their emptied state.
        traitementPhonemes()
    End Sub

    Private Sub CouleurMuette_Click(sender As Object, e As EventArgs) Handles CouleurMuette.Click
        ' Each click creates a new dialog, so it opens at the dialog's default colour rather than
        ' the button's current BackColor.
        Dim MaBoite = New ColorDialog
        ' ShowDialog is modal and blocks until the user closes the dialog. Only OK applies the
        ' colour; Cancel or closing the window leaves both BackColor and MuettesDefaut as they
        ' were.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurMuette.BackColor = MaBoite.Color
            ' MuettesDefaut is read back from the button, so the two always hold the same colour
            ' after an OK. This is the value the Load handler restores from.
            MuettesDefaut = CouleurMuette.BackColor
        End If
    End Sub

    Private Sub phoneme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load fires once, before the form is first shown. Hiding does not unload the form, so
        ' later showings of the same instance skip this. From then on, only CouleurMuette_Click
        ' keeps the button and MuettesDefaut in step.
        CouleurMuette.BackColor = MuettesDefaut
    End Sub

    Private Sub gras_CheckedChanged(sender As Object, e As EventArgs) Handles gras.CheckedChanged
        ' CheckedChanged fires both when the user clicks and when code sets Checked, so the text
        ' colour follows the box however its state changes: red while ticked, black while not.
        If gras.Checked = True Then
            gras.ForeColor = Color.Red
        Else
            gras.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxMuette_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxMuette.CheckedChanged
        ' Like every check-box handler here, it reads the state from its own control rather than
        ' from sender. Each Handles clause binds exactly one box, so the handler and control names
        ' must stay paired if one is renamed.
        If CheckBoxMuette.Checked = True Then
            CheckBoxMuette.ForeColor = Color.Red
        Else
            CheckBoxMuette.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxA_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxA.CheckedChanged
        ' Only ForeColor changes here; the tick itself stays in Checked, which is the state kept
        ' across Hide and a later showing.
        If CheckBoxA.Checked = True Then
            CheckBoxA.ForeColor = Color.Red
        Else
            CheckBoxA.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxEU_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxEU.CheckedChanged
        ' Red and Black are the only two colours used, so a box's text colour tells at a glance
        ' whether it is ticked.
        If CheckBoxEU.Checked = True Then
            CheckBoxEU.ForeColor = Color.Red
        Else
            CheckBoxEU.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxEz_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxEZ.CheckedChanged
        ' The handler is named CheckBoxEz but handles CheckBoxEZ; Visual Basic identifiers ignore
        ' case, so the two refer to the same control.
        If CheckBoxEZ.Checked = True Then
            CheckBoxEZ.ForeColor = Color.Red
        Else
            CheckBoxEZ.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxAi_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAI.CheckedChanged
        ' No check-box handler touches DefPaletteSon1, index or any shared value; each affects
        ' only its own control's appearance.
        If CheckBoxAI.Checked = True Then
            CheckBoxAI.ForeColor = Color.Red
        Else
            CheckBoxAI.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxO_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxO.CheckedChanged
        ' The same two-way If/Else pattern repeats for every box, and each box has its own
        ' handler.
        If CheckBoxO.Checked = True Then
            CheckBoxO.ForeColor = Color.Red
        Else
            CheckBoxO.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxI_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxI.CheckedChanged
        If CheckBoxI.Checked = True Then
            CheckBoxI.ForeColor = Color.Red
        Else
            CheckBoxI.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxOu_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxOU.CheckedChanged
        If CheckBoxOU.Checked = True Then
            CheckBoxOU.ForeColor = Color.Red
        Else
            CheckBoxOU.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxU_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxU.CheckedChanged
        ' Unticking restores Black explicitly rather than the control's original ForeColor, so a
        ' box whose designer colour is not black would come back black.
        If CheckBoxU.Checked = True Then
            CheckBoxU.ForeColor = Color.Red
        Else
            CheckBoxU.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxB_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxB.CheckedChanged
        If CheckBoxB.Checked = True Then
            CheckBoxB.ForeColor = Color.Red
        Else
            CheckBoxB.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxS_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxS.CheckedChanged
        If CheckBoxS.Checked = True Then
            CheckBoxS.ForeColor = Color.Red
        Else
            CheckBoxS.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxK_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxK.CheckedChanged
        ' Setting ForeColor does not change Checked, so this handler cannot trigger itself again.
        If CheckBoxK.Checked = True Then
            CheckBoxK.ForeColor = Color.Red
        Else
            CheckBoxK.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxD_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxD.CheckedChanged
        If CheckBoxD.Checked = True Then
            CheckBoxD.ForeColor = Color.Red
        Else
            CheckBoxD.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxF_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxF.CheckedChanged
        If CheckBoxF.Checked = True Then
            CheckBoxF.ForeColor = Color.Red
        Else
            CheckBoxF.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxG_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxG.CheckedChanged
        If CheckBoxG.Checked = True Then
            CheckBoxG.ForeColor = Color.Red
        Else
            CheckBoxG.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxJ_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxJ.CheckedChanged
        ' The form is hidden rather than closed, so this colour persists while the form is hidden,
        ' as long as the form instance lives.
        If CheckBoxJ.Checked = True Then
            CheckBoxJ.ForeColor = Color.Red
        Else
            CheckBoxJ.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxL_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxL.CheckedChanged
        If CheckBoxL.Checked = True Then
            CheckBoxL.ForeColor = Color.Red
        Else
            CheckBoxL.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxM_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxM.CheckedChanged
        If CheckBoxM.Checked = True Then
            CheckBoxM.ForeColor = Color.Red
        Else
            CheckBoxM.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxN_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxN.CheckedChanged
        If CheckBoxN.Checked = True Then
            CheckBoxN.ForeColor = Color.Red
        Else
            CheckBoxN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxGn_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxGN.CheckedChanged
        ' CheckBoxGN follows the same red-when-ticked rule as the single-letter boxes above it.
        If CheckBoxGN.Checked = True Then
            CheckBoxGN.ForeColor = Color.Red
        Else
            CheckBoxGN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxP_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxP.CheckedChanged
        If CheckBoxP.Checked = True Then
            CheckBoxP.ForeColor = Color.Red
        Else
            CheckBoxP.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxR_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxR.CheckedChanged
        If CheckBoxR.Checked = True Then
            CheckBoxR.ForeColor = Color.Red
        Else
            CheckBoxR.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxT_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxT.CheckedChanged
        If CheckBoxT.Checked = True Then
            CheckBoxT.ForeColor = Color.Red
        Else
            CheckBoxT.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxV_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxV.CheckedChanged
        ' Repeated toggling is harmless: each call simply sets the colour that matches the current
        ' Checked value.
        If CheckBoxV.Checked = True Then
            CheckBoxV.ForeColor = Color.Red
        Else
            CheckBoxV.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxZ_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxZ.CheckedChanged
        If CheckBoxZ.Checked = True Then
            CheckBoxZ.ForeColor = Color.Red
        Else
            CheckBoxZ.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxCh_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxCH.CheckedChanged
        If CheckBoxCH.Checked = True Then
            CheckBoxCH.ForeColor = Color.Red
        Else
            CheckBoxCH.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxIng_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxING.CheckedChanged
        If CheckBoxING.Checked = True Then
            CheckBoxING.ForeColor = Color.Red
        Else
            CheckBoxING.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxOn_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxON.CheckedChanged
        ' CheckBoxON is handled the same way as the other multi-letter boxes; nothing here depends
        ' on how many letters the name has.
        If CheckBoxON.Checked = True Then
            CheckBoxON.ForeColor = Color.Red
        Else
            CheckBoxON.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxIon_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxion.CheckedChanged
        ' The control is declared as CheckBoxion and the handler is named CheckBoxIon. Because
        ' Visual Basic is case-insensitive, the Handles clause still binds it.
        If CheckBoxion.Checked = True Then
            CheckBoxion.ForeColor = Color.Red
        Else
            CheckBoxion.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxOi_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxOI.CheckedChanged
        If CheckBoxOI.Checked = True Then
            CheckBoxOI.ForeColor = Color.Red
        Else
            CheckBoxOI.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxOin_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxOIN.CheckedChanged
        If CheckBoxOIN.Checked = True Then
            CheckBoxOIN.ForeColor = Color.Red
        Else
            CheckBoxOIN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxIn_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIN.CheckedChanged
        ' This box and the other boxes after CheckBoxCH apply the same colour rule and share no
        ' state with one another.
        If CheckBoxIN.Checked = True Then
            CheckBoxIN.ForeColor = Color.Red
        Else
            CheckBoxIN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxIen_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIEN.CheckedChanged
        If CheckBoxIEN.Checked = True Then
            CheckBoxIEN.ForeColor = Color.Red
        Else
            CheckBoxIEN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxUn_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxUN.CheckedChanged
        If CheckBoxUN.Checked = True Then
            CheckBoxUN.ForeColor = Color.Red
        Else
            CheckBoxUN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxAn_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxAN.CheckedChanged
        ' Ticking several boxes at once is allowed; each handler looks only at its own box, so
        ' nothing here enforces a choice of one.
        If CheckBoxAN.Checked = True Then
            CheckBoxAN.ForeColor = Color.Red
        Else
            CheckBoxAN.ForeColor = Color.Black
        End If
    End Sub

    Private Sub CheckBoxIl_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxIl.CheckedChanged
        ' CheckBoxIl is bound with the same mixed-case name used in its declaration.
        If CheckBoxIl.Checked = True Then
            CheckBoxIl.ForeColor = Color.Red
        Else
            CheckBoxIl.ForeColor = Color.Black
        End If
    End Sub

    Private Sub souligne_CheckedChanged(sender As Object, e As EventArgs) Handles souligne.CheckedChanged
        ' gras and souligne use the same red/black cue as the sound boxes, so every check box on
        ' the form signals its state the same way.
        If souligne.Checked = True Then
            souligne.ForeColor = Color.Red
        Else
            souligne.ForeColor = Color.Black
        End If
    End Sub


    ''' <summary>
    ''' The colour buttons from here on each open a fresh ColorDialog and, on OK, copy its Color into
    ''' their own BackColor. The button itself holds the chosen colour for that sound.
    ''' </summary>
    Private Sub CouleurA_Click(sender As Object, e As EventArgs) Handles CouleurA.Click
        ' A new ColorDialog starts with Color set to Black, so pressing OK without picking
        ' anything sets this button to black.
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            ' Unlike CouleurMuette, this colour is not copied to any shared value here; the
            ' button's BackColor is the only place it is stored.
            CouleurA.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurEU_Click(sender As Object, e As EventArgs) Handles CouleurEU.Click
        Dim MaBoite = New ColorDialog
        ' When the user cancels, ShowDialog does not return DialogResult.OK, so the button keeps
        ' its earlier colour.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurEU.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurEZ_Click(sender As Object, e As EventArgs) Handles CouleurEZ.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurEZ.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurAI_Click(sender As Object, e As EventArgs) Handles CouleurAI.Click
        Dim MaBoite = New ColorDialog
        ' Each dialog is a local that is replaced on the next click, so custom colours defined in
        ' one dialog are not carried into the next.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurAI.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurO_Click(sender As Object, e As EventArgs) Handles CouleurO.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurO.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurI_Click(sender As Object, e As EventArgs) Handles CouleurI.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurI.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurOU_Click(sender As Object, e As EventArgs) Handles CouleurOU.Click
        Dim MaBoite = New ColorDialog
        ' The dialog's colour is copied straight onto BackColor, including black or any other
        ' colour the user picks.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurOU.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurU_Click(sender As Object, e As EventArgs) Handles CouleurU.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurU.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurB_Click(sender As Object, e As EventArgs) Handles CouleurB.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurB.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurS_Click(sender As Object, e As EventArgs) Handles CouleurS.Click
        Dim MaBoite = New ColorDialog
        ' Because Load only restores CouleurMuette, this button shows whatever BackColor it had
        ' when the form was last hidden.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurS.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurK_Click(sender As Object, e As EventArgs) Handles CouleurK.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurK.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurD_Click(sender As Object, e As EventArgs) Handles CouleurD.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurD.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurF_Click(sender As Object, e As EventArgs) Handles CouleurF.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurF.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurG_Click(sender As Object, e As EventArgs) Handles CouleurG.Click
        Dim MaBoite = New ColorDialog
        ' Picking the same colour twice just sets the same BackColor again, with no other effect.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurG.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurJ_Click(sender As Object, e As EventArgs) Handles CouleurJ.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurJ.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurL_Click(sender As Object, e As EventArgs) Handles CouleurL.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurL.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurM_Click(sender As Object, e As EventArgs) Handles CouleurM.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurM.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurN_Click(sender As Object, e As EventArgs) Handles CouleurN.Click
        Dim MaBoite = New ColorDialog
        ' Each colour handler is bound through Handles to one button, so renaming a button means
        ' updating its handler's Handles clause too.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurN.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurGN_Click(sender As Object, e As EventArgs) Handles CouleurGN.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurGN.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurP_Click(sender As Object, e As EventArgs) Handles CouleurP.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurP.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurR_Click(sender As Object, e As EventArgs) Handles CouleurR.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurR.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurT_Click(sender As Object, e As EventArgs) Handles CouleurT.Click
        Dim MaBoite = New ColorDialog
        ' The dialog is modal to the application, so the Phoneme form cannot be used until it is
        ' closed.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurT.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurV_Click(sender As Object, e As EventArgs) Handles CouleurV.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurV.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurZ_Click(sender As Object, e As EventArgs) Handles CouleurZ.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurZ.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurCH_Click(sender As Object, e As EventArgs) Handles CouleurCH.Click
        Dim MaBoite = New ColorDialog
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurCH.BackColor = MaBoite.Color
        End If
    End Sub

    Private Sub CouleurING_Click(sender As Object, e As EventArgs) Handles CouleurING.Click
        Dim MaBoite = New ColorDialog
        ' CouleurING has no handler for its matching check box in this form logic: each colour
        ' button and each check box work independently of one another.
        If MaBoite.ShowDialog() = DialogResult.OK Then
            CouleurING.BackColor = MaBoite.Color
        End If
    End Sub

End Class
