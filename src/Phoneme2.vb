''' <summary>
''' Lets the user choose which letter pairs (br, cr, dr, fr, gr, pr, tr, vr, bl, cl, fl, gl, pl, tl)
''' and the muette option to treat, with one swatch colour per pair and bold, underline and colour
''' flags, then hands each checked pair and its colour to FonctionSon2 when OK is clicked. OK first
''' blanks the ten-slot DefPaletteSon2 table, and traitementPhonemes then fills it with the name and
''' colour of each treated pair, using the form field index as its write cursor. Swatch colours and
''' checkbox states can be saved to .dat files with BinaryFormatter and loaded back, each as a
''' positional list of fourteen entries. Loading goes through ListeBinder, which limits the types
''' the formatter may build. The last paths used are kept in SauvegardeSon2 and
''' SauvegardeSelection2, which live outside this form, so the dialogs reopen on them.
''' </summary>
Public Class Phoneme2
    ''' <summary>
    ''' Write cursor into DefPaletteSon2 during traitementPhonemes, from 0 up to 10 at most; it is
    ''' only meaningful after OK_Click has reset it.
    ''' </summary>
    Dim index As Integer

    Private Sub phoneme2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Load runs when the form is first shown; because OK and Cancel only hide the form, later
        ' showings keep the muette swatch as the user last left it rather than going back to
        ' MuettesDefaut.
        CouleurMuette.BackColor = MuettesDefaut
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' The form is hidden before any processing starts, so it is already out of view while
        ' FonctionSon2 runs.
        Me.Hide()
        index = 0
        ' Blanks slots 0 to 9 so that names and colours from an earlier run do not linger when
        ' fewer pairs are checked this time; New Color is the empty colour.
        For index = 0 To 9
            DefPaletteSon2(index).nom = ""
            DefPaletteSon2(index).couleur = New Color
        Next
        ' This reset is required: the For loop leaves index at 10, and with index at 10 the index
        ' < 10 guards would block every palette write in traitementPhonemes.
        index = 0
        traitementPhonemes()
    End Sub

    Private Sub traitementPhonemes()
        ' The steps run in a fixed order: the pre-treatment first, then the three format flags,
        ' then the r pairs, then the l pairs, and the muette treatment last.
        FonctionSon2.preTraitementSon2()
        'récup type de formatage du phonème
        PhonemeGras = Gras.Checked
        ' The flags are copied into shared fields before any per-pair call runs, so every pair
        ' treated in this pass sees the same bold, underline and colour settings.
        PhonemeSouligne = Souligne.Checked
        PhonemeCoul = Col.Checked

        'br
        If CheckBoxBR.Checked Then
            ' Each checked pair is always passed to FonctionSon2 with its swatch colour, whether
            ' or not a palette slot is left; the slot write depends only on index. With all
            ' fourteen pairs checked, br through vr take slots 0 to 7, bl and cl take 8 and 9, and
            ' fl, gl, pl and tl are treated but never recorded.
            FonctionSon2.traitementBR(CouleurBR.BackColor)
            ' The guard keeps writes within slots 0 to 9, the same slots OK_Click clears, and
            ' index moves forward only when a slot is actually written.
            If index < 10 Then
                DefPaletteSon2(index).nom = "br"
                DefPaletteSon2(index).couleur = CouleurBR.BackColor
                index = index + 1
            End If
        End If
        'cr
        If CheckBoxCR.Checked Then
            FonctionSon2.traitementCR(CouleurCR.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "cr"
                DefPaletteSon2(index).couleur = CouleurCR.BackColor
                index = index + 1
            End If
        End If
        'dr
        If CheckBoxDR.Checked Then
            FonctionSon2.traitementDR(CouleurDR.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "dr"
                DefPaletteSon2(index).couleur = CouleurDR.BackColor
                index = index + 1
            End If
        End If
        'fr
        If CheckBoxFR.Checked Then
            FonctionSon2.traitementFR(CouleurFR.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "fr"
                DefPaletteSon2(index).couleur = CouleurFR.BackColor
                index = index + 1
            End If
        End If
        'gr
        If CheckBoxGR.Checked Then
            FonctionSon2.traitementGR(CouleurGR.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "gr"
                DefPaletteSon2(index).couleur = CouleurGR.BackColor
                index = index + 1
            End If
        End If
        'pr
        If CheckBoxPR.Checked Then
            FonctionSon2.traitementPR(CouleurPR.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "pr"
                DefPaletteSon2(index).couleur = CouleurPR.BackColor
                index = index + 1
            End If
        End If
        'tr
        If CheckBoxTR.Checked Then
            FonctionSon2.traitementTR(CouleurTR.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "tr"
                DefPaletteSon2(index).couleur = CouleurTR.BackColor
                index = index + 1
            End If
        End If
        'vr
        If CheckBoxVR.Checked Then
            FonctionSon2.traitementVR(CouleurVR.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "vr"
                DefPaletteSon2(index).couleur = CouleurVR.BackColor
                index = index + 1
            End If
        End If
        '---------------------------
        'bl
        If CheckBoxBL.Checked Then
            ' The l pairs continue on the same cursor, so their slot numbers depend on how many r
            ' pairs were checked; with only bl and pl checked they take slots 0 and 1.
            FonctionSon2.traitementBL(CouleurBL.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "bl"
                DefPaletteSon2(index).couleur = CouleurBL.BackColor
                index = index + 1
            End If
        End If
        'cl
        If CheckBoxCL.Checked Then
            FonctionSon2.traitementCL(CouleurCL.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "cl"
                DefPaletteSon2(index).couleur = CouleurCL.BackColor
                index = index + 1
            End If
        End If
        'fl
        If CheckBoxFL.Checked Then
            FonctionSon2.traitementFL(CouleurFL.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "fl"
                DefPaletteSon2(index).couleur = CouleurFL.BackColor
                index = index + 1
            End If
        End If
        'gl
        If CheckBoxGL.Checked Then
            FonctionSon2.traitementGL(CouleurGL.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "gl"
                DefPaletteSon2(index).couleur = CouleurGL.BackColor
                index = index + 1
            End If
        End If
        'pl
        If CheckBoxPL.Checked Then
            FonctionSon2.traitementPL(CouleurPL.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "pl"
                DefPaletteSon2(index).couleur = CouleurPL.BackColor
                index = index + 1
            End If
        End If
        'tl
        If CheckBoxTL.Checked Then
            FonctionSon2.traitementTL(CouleurTL.BackColor)
            If index < 10 Then
                DefPaletteSon2(index).nom = "tl"
                DefPaletteSon2(index).couleur = CouleurTL.BackColor
                index = index + 1
            End If
        End If
        ' Muette is treated last and gets no palette slot, so DefPaletteSon2 holds letter pairs
        ' only.
        If CheckBoxMuette.Checked Then
            FonctionSon2.TraitementMuetteSon2(CouleurMuette.BackColor)
        End If
    End Sub

    Private Sub BtnRAZ_Click(sender As Object, e As EventArgs) Handles BtnRAZ.Click
        ' Only clears formatting through ModSyllabe; the checkboxes, swatches and palette on this
        ' form stay as they are.
        ModSyllabe.EffacerFormatage()
    End Sub

    Private Sub BtnDeselectionner_Click(sender As Object, e As EventArgs) Handles BtnDeselectionner.Click
        'désélectionne toutes les checkbox sons
        '    Déselectionner toutes les cases à cocher

        CheckBoxBR.Checked = False
        CheckBoxCR.Checked = False
        CheckBoxDR.Checked = False
        CheckBoxFR.Checked = False
        CheckBoxGR.Checked = False
        CheckBoxPR.Checked = False
        CheckBoxTR.Checked = False
        CheckBoxVR.Checked = False

        CheckBoxBL.Checked = False
        CheckBoxCL.Checked = False
        CheckBoxFL.Checked = False
        CheckBoxGL.Checked = False
        CheckBoxPL.Checked = False
        CheckBoxTL.Checked = False

        ' Unchecking the three format options also fires their CheckedChanged handlers, which set
        ' their text back to black; swatch colours are left unchanged.
        Gras.Checked = False
        Col.Checked = False
        Souligne.Checked = False

        CheckBoxMuette.Checked = False
    End Sub

    ''' <summary>
    ''' Writes the fourteen swatch colours as one serialized List(Of String) to a file the user
    ''' picks; afficherCouleur is the reader.
    ''' </summary>
    Sub EnregistrerCouleur()
        Dim listeCouleur As New List(Of String)
        Dim Streamer As IO.FileStream = Nothing
        Dim Formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim sd As New SaveFileDialog

        sd.DefaultExt = "*.dat"
        sd.Filter = "DAT Files|*.dat"
        ' The dialog opens on the last colour file used, whether it was saved or loaded.
        sd.FileName = SauvegardeSon2

        ' Cancel or an empty name writes nothing. The path is stored before the write, so a failed
        ' write still leaves SauvegardeSon2 pointing at the new name.
        If sd.ShowDialog = Windows.Forms.DialogResult.OK And sd.FileName.Length > 0 Then
            SauvegardeSon2 = sd.FileName
            Try
                ' FileMode.Create replaces any existing file at that path.
                Streamer = New IO.FileStream(SauvegardeSon2, IO.FileMode.Create)

                ' Order of entries: br, cr, dr, fr, gr, pr, tr, vr, then bl, cl, fl, gl, pl, tl.
                ' afficherCouleur reads back by these positions (0–13), so both lists must change
                ' together.
                ' ToHtml gives a name for known colours (Color.Red gives "Red") and "#RRGGBB"
                ' otherwise (255, 0, 128 gives "#FF0080"). Alpha is dropped.
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurBR.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurCR.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurDR.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurFR.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurGR.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurPR.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurTR.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurVR.BackColor))
                'liste 2
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurBL.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurCL.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurFL.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurGL.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurPL.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurTL.BackColor))


                ' The whole list goes out as a single object; afficherCouleur can read it back
                ' only because ListeBinder accepts List(Of String).
                Formatter.Serialize(Streamer, listeCouleur)
                Streamer.Close()
            Catch ex As Exception
                ' If writing fails, the stream is closed, but the file that FileMode.Create made
                ' may remain empty or incomplete.
                If Streamer IsNot Nothing Then Streamer.Close()
                MsgBox("erreur à la création du fichier des couleurs")
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Reads a colour file written by EnregistrerCouleur and applies entry n to the swatch at
    ''' position n of the br to tl order given in that method.
    ''' </summary>
    Sub afficherCouleur()
        'charge les couleurs pour les sons
        Dim listeCouleur As New List(Of String)
        Dim Streamer As IO.FileStream = Nothing
        Dim Formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim sd As New OpenFileDialog

        Try

            sd.Filter = "DAT Files|*.dat"
            sd.FileName = SauvegardeSon2

            ' Exit Sub inside the Try leaves every swatch untouched when the dialog is cancelled.
            If sd.ShowDialog = Windows.Forms.DialogResult.OK And sd.FileName.Length > 0 Then
                SauvegardeSon2 = sd.FileName
            Else
                Exit Sub
            End If

            Streamer = New IO.FileStream(SauvegardeSon2, IO.FileMode.Open)
            ' The binder has to be set before Deserialize so that each type name in the stream
            ' passes BindToType before anything is built from it.
            Formatter.Binder = New ListeBinder
            listeCouleur = Formatter.Deserialize(Streamer)

            ' FromHtml reads back both forms ToHtml writes. A list shorter than fourteen throws
            ' partway through and lands in the Catch: with ten entries, br through cl are updated
            ' while fl, gl, pl and tl keep their old colours.
            CouleurBR.BackColor = ColorTranslator.FromHtml(listeCouleur(0))
            CouleurCR.BackColor = ColorTranslator.FromHtml(listeCouleur(1))
            CouleurDR.BackColor = ColorTranslator.FromHtml(listeCouleur(2))
            CouleurFR.BackColor = ColorTranslator.FromHtml(listeCouleur(3))
            CouleurGR.BackColor = ColorTranslator.FromHtml(listeCouleur(4))
            CouleurPR.BackColor = ColorTranslator.FromHtml(listeCouleur(5))
            CouleurTR.BackColor = ColorTranslator.FromHtml(listeCouleur(6))
            CouleurVR.BackColor = ColorTranslator.FromHtml(listeCouleur(7))

            'liste 2
            CouleurBL.BackColor = ColorTranslator.FromHtml(listeCouleur(8))
            CouleurCL.BackColor = ColorTranslator.FromHtml(listeCouleur(9))
            CouleurFL.BackColor = ColorTranslator.FromHtml(listeCouleur(10))
            CouleurGL.BackColor = ColorTranslator.FromHtml(listeCouleur(11))
            CouleurPL.BackColor = ColorTranslator.FromHtml(listeCouleur(12))
            CouleurTL.BackColor = ColorTranslator.FromHtml(listeCouleur(13))

            Streamer.Close()
        Catch ex As Exception
            If Streamer IsNot Nothing Then Streamer.Close()
            MsgBox("Erreur lors du traitement du fichier des couleurs")
        End Try
    End Sub

    ''' <summary>
    ''' Restores the fourteen pair checkboxes from a file written by EnregisterSelectionSon; nothing
    ''' is processed until OK is clicked.
    ''' </summary>
    Sub ChargerSelectionSon()
        'charge la sélection précédente des phonèmes
        Dim listeSelection As New List(Of Boolean)
        Dim Streamer As IO.FileStream = Nothing
        Dim Formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim od As New OpenFileDialog

        Try

            od.Filter = "DAT Files|*.dat"
            od.FileName = SauvegardeSelection2

            If od.ShowDialog = Windows.Forms.DialogResult.OK And od.FileName.Length > 0 Then
                SauvegardeSelection2 = od.FileName
            Else
                Exit Sub
            End If

            Streamer = New IO.FileStream(SauvegardeSelection2, IO.FileMode.Open)
            ' Same binder as for colours; a List(Of Boolean) passes it, and any other type stops
            ' the load before a checkbox changes.
            Formatter.Binder = New ListeBinder
            listeSelection = Formatter.Deserialize(Streamer)

            ' The positions follow the bl, br, cl, cr order used by EnregisterSelectionSon, not
            ' the br to vr then bl to tl order of the colour file, so these two methods must
            ' change together.
            CheckBoxBL.Checked = listeSelection.Item(0)
            CheckBoxBR.Checked = listeSelection.Item(1)
            CheckBoxCL.Checked = listeSelection.Item(2)
            CheckBoxCR.Checked = listeSelection.Item(3)
            CheckBoxDR.Checked = listeSelection.Item(4)
            CheckBoxFL.Checked = listeSelection.Item(5)
            CheckBoxFR.Checked = listeSelection.Item(6)
            CheckBoxGL.Checked = listeSelection.Item(7)
            CheckBoxGR.Checked = listeSelection.Item(8)
            CheckBoxPL.Checked = listeSelection.Item(9)
            CheckBoxPR.Checked = listeSelection.Item(10)
            CheckBoxTL.Checked = listeSelection.Item(11)
            CheckBoxTR.Checked = listeSelection.Item(12)
            CheckBoxVR.Checked = listeSelection.Item(13)

            ' Muette and the bold, colour and underline boxes are not part of this file, so
            ' loading leaves them as they are.
            Streamer.Close()
        Catch ex As Exception
            If Streamer IsNot Nothing Then Streamer.Close()
            MsgBox("Erreur lors du traitement du fichier des couleurs")
        End Try
    End Sub

    'Evènement :  == chargerselectionsons
    Private Sub ChargerSelection_Click(sender As Object, e As EventArgs) Handles ChargerSelection.Click
        ChargerSelectionSon()
    End Sub

    Private Sub EnregistrerConfig_Click(sender As Object, e As EventArgs) Handles EnregistrerConfig.Click
        EnregistrerCouleur()
    End Sub

    Private Sub ChargerCouleur_Click(sender As Object, e As EventArgs) Handles ChargerCouleur.Click
        afficherCouleur()
    End Sub

    Private Sub EnregistrerSelection_Click(sender As Object, e As EventArgs) Handles EnregistrerSelection.Click
        EnregisterSelectionSon()
    End Sub

    ''' <summary>
    ''' Saves the checked state of the fourteen pair checkboxes as a List(Of Boolean);
    ''' ChargerSelectionSon is the reader.
    ''' </summary>
    Sub EnregisterSelectionSon()
        Dim listeSelection As New List(Of Boolean)
        Dim Streamer As IO.FileStream = Nothing
        Dim Formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim sd As New SaveFileDialog

        sd.DefaultExt = "*.dat"
        sd.Filter = "DAT Files|*.dat"
        sd.FileName = SauvegardeSelection2

        ' Cancel or an empty name writes nothing, and the chosen path becomes the default for the
        ' next load or save.
        If sd.ShowDialog = Windows.Forms.DialogResult.OK And sd.FileName.Length > 0 Then
            SauvegardeSelection2 = sd.FileName
            Try

                Streamer = New IO.FileStream(SauvegardeSelection2, IO.FileMode.Create)

                ' Position 0 is bl and 13 is vr; ChargerSelectionSon reads by these same
                ' positions.
                listeSelection.Add(CheckBoxBL.Checked)
                listeSelection.Add(CheckBoxBR.Checked)
                listeSelection.Add(CheckBoxCL.Checked)
                listeSelection.Add(CheckBoxCR.Checked)
                listeSelection.Add(CheckBoxDR.Checked)
                listeSelection.Add(CheckBoxFL.Checked)
                listeSelection.Add(CheckBoxFR.Checked)
                listeSelection.Add(CheckBoxGL.Checked)
                listeSelection.Add(CheckBoxGR.Checked)
                listeSelection.Add(CheckBoxPL.Checked)
                listeSelection.Add(CheckBoxPR.Checked)
                listeSelection.Add(CheckBoxTL.Checked)
                listeSelection.Add(CheckBoxTR.Checked)
                listeSelection.Add(CheckBoxVR.Checked)

                ' FileMode.Create above has already emptied any old file, so a failure here can
                ' leave a file that does not load.
                Formatter.Serialize(Streamer, listeSelection)
                Streamer.Close()
            Catch ex As Exception
                If Streamer IsNot Nothing Then Streamer.Close()
                MsgBox("Erreur lors du traitement du fichier des couleurs")
            End Try
        End If
    End Sub

    'n'autorise à la lecture que les listes de chaînes ou de booléens
    Private Class ListeBinder
        Inherits Runtime.Serialization.SerializationBinder

        ''' <summary>
        ''' Called by BinaryFormatter for each type in the stream. Generic lists are matched by
        ''' prefix because their full name also carries the assembly of the element type. Any other
        ''' name raises SerializationException, which Deserialize passes on to the caller's Catch,
        ''' where the error message is shown.
        ''' </summary>
        Public Overrides Function BindToType(assemblyName As String, typeName As String) As Type
            If typeName.StartsWith("System.Collections.Generic.List`1[[System.String,") OrElse typeName.StartsWith("System.Collections.Generic.List`1[[System.Boolean,") OrElse typeName = "System.String" OrElse typeName = "System.Boolean" Then
                ' The type is resolved from its name plus the assembly name found in the stream.
                Return Type.GetType(typeName & ", " & assemblyName)
            End If
            Throw New Runtime.Serialization.SerializationException("Type non autorisé : " & typeName)
        End Function
    End Class

    ''' <summary>
    ''' The swatch takes MyColor.Color only when the dialog closes with OK; Cancel keeps the colour
    ''' it had.
    ''' </summary>
    Private Sub CouleurBR_Click(sender As Object, e As EventArgs) Handles CouleurBR.Click
        '****************************************
        '      DEFINITION DES PALETTES DE COULEURS
        '****************************************
        Dim MyColor As New ColorDialog
        ' The dialog starts on its own default colour, not on the swatch's current one, so the
        ' user picks from scratch each time.
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurBR.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurCR_Click(sender As Object, e As EventArgs) Handles CouleurCR.Click
        '***************************************
        '      DEFINITION DE LA PALETTE DE COULEUR
        '***************************************
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurCR.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurDR_Click(sender As Object, e As EventArgs) Handles CouleurDR.Click
        '***************************************
        '      DEFINITION DE LA PALETTE DE COULEURS
        '***************************************
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurDR.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurFR_Click(sender As Object, e As EventArgs) Handles CouleurFR.Click
        '***************************************
        '      DEFINITION DE LA PALETTE DE COULEURS
        '***************************************
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurFR.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurGR_Click(sender As Object, e As EventArgs) Handles CouleurGR.Click
        ' Same pattern as CouleurBR_Click for each remaining swatch: the colour is taken only on
        ' OK.
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurGR.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurPR_Click(sender As Object, e As EventArgs) Handles CouleurPR.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurPR.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurTR_Click(sender As Object, e As EventArgs) Handles CouleurTR.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurTR.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurVR_Click(sender As Object, e As EventArgs) Handles CouleurVR.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurVR.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurBL_Click(sender As Object, e As EventArgs) Handles CouleurBL.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurBL.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurCL_Click(sender As Object, e As EventArgs) Handles CouleurCL.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurCL.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurFL_Click(sender As Object, e As EventArgs) Handles CouleurFL.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurFL.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurGL_Click(sender As Object, e As EventArgs) Handles CouleurGL.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurGL.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurPL_Click(sender As Object, e As EventArgs) Handles CouleurPL.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurPL.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub CouleurTL_Click(sender As Object, e As EventArgs) Handles CouleurTL.Click
        Dim MyColor As New ColorDialog
        If MyColor.ShowDialog() = DialogResult.OK Then
            CouleurTL.BackColor = MyColor.Color
        End If
    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        ' Hides without processing; checkbox and swatch changes stay on the form for the next
        ' showing, and DefPaletteSon2 keeps what the last OK wrote.
        Me.Hide()
    End Sub

    Private Sub col_CheckedChanged(sender As Object, e As EventArgs) Handles Col.CheckedChanged
        ' A checked format option shows its text in red and returns to black when unchecked, so
        ' the active options stand out; Surligne, Gras and Souligne below follow the same rule.
        If Col.Checked = True Then
            Col.ForeColor = Color.Red
        Else
            Col.ForeColor = Color.Black
        End If
    End Sub


    Private Sub Surligne_CheckedChanged(sender As Object, e As EventArgs) Handles Surligne.CheckedChanged
        ' This handler runs on every change to Surligne, whether the user clicks it or code sets
        ' it.
        If Surligne.Checked = True Then
            Surligne.ForeColor = Color.Red
        Else
            Surligne.ForeColor = Color.Black
        End If
    End Sub

    Private Sub Gras_CheckedChanged(sender As Object, e As EventArgs) Handles Gras.CheckedChanged
        If Gras.Checked = True Then
            Gras.ForeColor = Color.Red
        Else
            Gras.ForeColor = Color.Black
        End If
    End Sub

    Private Sub Souligne_CheckedChanged(sender As Object, e As EventArgs) Handles Souligne.CheckedChanged
        ' Also runs when BtnDeselectionner unchecks Souligne, which is how that button turns the
        ' text back to black.
        If Souligne.Checked = True Then
            Souligne.ForeColor = Color.Red
        Else
            Souligne.ForeColor = Color.Black
        End If
    End Sub

End Class
