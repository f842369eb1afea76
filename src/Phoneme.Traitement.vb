' Lets the user pick a colour for each French sound, apply the checked sounds to the text, and
' save or reload those colours and check-box choices. Each sound's colour is kept in its button's
' BackColor. traitementPhonemes goes through the sound check boxes in a fixed order, calls the
' matching traitement routine with that colour, and records up to ten labelled entries in
' DefPaletteSon1. Colours are written to a .dat file as a list of 36 HTML colour strings, and a
' list's position decides which button each value belongs to. Colour and selection files are read
' back through ListeBinder, so only the two list types can be rebuilt, and file errors end in a
' message box rather than an exception.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Serialization
Imports System.IO
Imports System.Xml.Serialization
Imports System.Drawing

Partial Public Class Phoneme
    Inherits System.Windows.Forms.Form


    Private Sub CouleurON_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurON.Click

        ' The dialog is not preloaded with the button's current colour, so it opens on its own
        ' default rather than on the colour in use.
        Dim colorDialog As New ColorDialog

        ' Only OK changes the button; Cancel leaves its BackColor, and so the colour used for this
        ' sound, as it was. Every colour button below follows this same pattern.
        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurON.BackColor = colorDialog.Color
        End If

    End Sub

    Private Sub CouleurION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurION.Click

        Dim colorDialog As New ColorDialog

        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurION.BackColor = colorDialog.Color
        End If

    End Sub


    Private Sub CouleurOI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurOI.Click

        Dim colorDialog As New ColorDialog

        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurOI.BackColor = colorDialog.Color
        End If

    End Sub

    Private Sub CouleurOIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurOIN.Click

        Dim colorDialog As New ColorDialog

        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurOIN.BackColor = colorDialog.Color
        End If

    End Sub

    Private Sub CouleurAN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurAN.Click

        Dim colorDialog As New ColorDialog

        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurAN.BackColor = colorDialog.Color
        End If

    End Sub

    Private Sub CouleurIN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurIN.Click

        Dim colorDialog As New ColorDialog

        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurIN.BackColor = colorDialog.Color
        End If

    End Sub

    Private Sub CouleurUN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurUN.Click

        Dim colorDialog As New ColorDialog

        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurUN.BackColor = colorDialog.Color
        End If

    End Sub

    Private Sub CouleurIEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurIEN.Click

        Dim colorDialog As New ColorDialog

        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurIEN.BackColor = colorDialog.Color
        End If

    End Sub


    ''' <summary>
    ''' Sets the colour used for the "(a/e/eu) il" sound.
    ''' </summary>
    Private Sub CouleurIl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CouleurIl.Click

        Dim colorDialog As New ColorDialog

        If colorDialog.ShowDialog() = DialogResult.OK Then
            CouleurIl.BackColor = colorDialog.Color
        End If
    End Sub


    ''' <summary>
    ''' Applies every checked sound in one pass. For each checked box it calls the matching
    ''' traitement routine with the colour held by that sound's button. While index is below 10, it
    ''' also writes a label and the same colour into DefPaletteSon1(index) and advances index.
    ''' Sounds are handled in the fixed order below, not the order of the boxes on screen, and that
    ''' order also decides which sounds get palette slots.
    ''' </summary>
    Private Sub traitementPhonemes()

        ' Runs before the style flags are copied and before any sound is handled. index is not
        ' reset in this method, so its value after this call decides which palette slot the first
        ' checked sound fills.
        preTraitementSon1()

        ' The three style check boxes are copied once, before any traitement call, so these flags
        ' keep the same values for every sound handled in this pass.
        PhonemeGras = gras.Checked
        PhonemeSouligne = souligne.Checked
        PhonemeCoul = col.Checked

        If CheckBoxAN.Checked = True Then
            traitementAn(CouleurAN.BackColor)
            ' The palette holds at most ten entries. With index at 0 and twelve boxes checked, the
            ' first ten in this order fill slots 0 to 9. The eleventh and twelfth are still
            ' applied to the text, but they get no palette entry.
            If index < 10 Then
                ' The label pairs the phonetic symbol with the spellings it covers, and the colour
                ' stored beside it is the same one passed to the traitement routine just above.
                DefPaletteSon1(index).nom = "[ã] an/m, en/m"
                DefPaletteSon1(index).couleur = CouleurAN.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxON.Checked = True Then
            traitementOn(CouleurON.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[ɔ̃] on/m"
                DefPaletteSon1(index).couleur = CouleurON.BackColor
                index = index + 1
            End If

        End If

        If CheckBoxIN.Checked = True Then
            traitementIn(CouleurIN.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[ɛ̃] in/m, yn/m, ein, ain/m"
                DefPaletteSon1(index).couleur = CouleurIN.BackColor
                index = index + 1
            End If

        End If

        If CheckBoxUN.Checked = True Then
            traitementUn(CouleurUN.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[œ̃] un, um"
                DefPaletteSon1(index).couleur = CouleurUN.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxOU.Checked = True Then
            traitementOu(CouleurOU.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[u] ou, ow, oo"
                DefPaletteSon1(index).couleur = CouleurOU.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxOI.Checked = True Then
            traitementOi(CouleurOI.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[wa] oi"
                DefPaletteSon1(index).couleur = CouleurOI.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxO.Checked = True Then
            traitementO(CouleurO.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[o] [ɔ] o, au, eau"
                DefPaletteSon1(index).couleur = CouleurO.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxA.Checked = True Then
            traitementA(CouleurA.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[a] a"
                DefPaletteSon1(index).couleur = CouleurA.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxI.Checked = True Then
            traitementI(CouleurI.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[i] i"
                DefPaletteSon1(index).couleur = CouleurI.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxU.Checked = True Then
            traitementU(CouleurU.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[y] u"
                DefPaletteSon1(index).couleur = CouleurU.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxEZ.Checked = True Then
            traitementEz(CouleurEZ.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[e] é, et, ez ,er, ai"
                DefPaletteSon1(index).couleur = CouleurEZ.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxAI.Checked = True Then
            traitementAi(CouleurAI.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[ɛ] è, ê, ai, ei"
                DefPaletteSon1(index).couleur = CouleurAI.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxEU.Checked = True Then
            traitementEu(CouleurEU.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[œ] [ø] eu, oeu"
                DefPaletteSon1(index).couleur = CouleurEU.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxIl.Checked = True Then

            traitementIl(CouleurIl.BackColor)

            If index < 10 Then
                DefPaletteSon1(index).nom = "[j] (a/e/eu) il"
                DefPaletteSon1(index).couleur = CouleurIl.BackColor
                index = index + 1
            End If
        End If

        ' The oin, ion and ien labels carry only spellings, with no phonetic symbol, unlike the
        ' other entries.
        If CheckBoxOIN.Checked = True Then
            traitementOin(CouleurOIN.BackColor)

            If index < 10 Then
                DefPaletteSon1(index).nom = "oin, ouin"
                DefPaletteSon1(index).couleur = CouleurOIN.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxion.Checked = True Then
            traitementIon(CouleurION.BackColor)

            If index < 10 Then
                DefPaletteSon1(index).nom = "ion"
                DefPaletteSon1(index).couleur = CouleurION.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxIEN.Checked = True Then
            traitementIen(CouleurIEN.BackColor)

            If index < 10 Then
                DefPaletteSon1(index).nom = "ien"
                DefPaletteSon1(index).couleur = CouleurIEN.BackColor
                index = index + 1
            End If
        End If

        ' Consonants come after all the vowel sounds, so when many vowels are checked the
        ' consonants are the ones left without palette slots.
        If CheckBoxB.Checked = True Then
            traitementB(CouleurB.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[b] b"
                DefPaletteSon1(index).couleur = CouleurB.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxD.Checked = True Then
            traitementD(CouleurD.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[d] d, dd"
                DefPaletteSon1(index).couleur = CouleurD.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxCH.Checked = True Then
            traitementCh(CouleurCH.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[ʃ] ch, sh"
                DefPaletteSon1(index).couleur = CouleurCH.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxK.Checked = True Then
            traitementK(CouleurK.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[k] c, k, q"
                DefPaletteSon1(index).couleur = CouleurK.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxS.Checked = True Then
            traitementS(CouleurS.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[s] c, ç, s, ss"
                DefPaletteSon1(index).couleur = CouleurS.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxF.Checked = True Then
            traitementF(CouleurF.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[f] f,ff,ph"
                DefPaletteSon1(index).couleur = CouleurF.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxG.Checked = True Then
            traitementG(CouleurG.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[g] c, g, gu"
                DefPaletteSon1(index).couleur = CouleurG.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxJ.Checked = True Then
            traitementJ(CouleurJ.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[ʒ] j, g, ge"
                DefPaletteSon1(index).couleur = CouleurJ.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxL.Checked = True Then

            traitementL(CouleurL.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[l] l, ll"
                DefPaletteSon1(index).couleur = CouleurL.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxGN.Checked = True Then

            traitementGN(CouleurGN.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[ɲ] gn"
                DefPaletteSon1(index).couleur = CouleurGN.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxP.Checked = True Then
            traitementP(CouleurP.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[p] p, pp"
                DefPaletteSon1(index).couleur = CouleurP.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxR.Checked = True Then
            traitementR(CouleurR.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[r] r, rr"
                DefPaletteSon1(index).couleur = CouleurR.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxM.Checked = True Then
            traitementM(CouleurM.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[m] m,mm"
                DefPaletteSon1(index).couleur = CouleurM.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxN.Checked = True Then
            traitementN(CouleurN.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[n] n, nn"
                DefPaletteSon1(index).couleur = CouleurN.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxT.Checked = True Then
            traitementT(CouleurT.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[t] t, th, tt"
                DefPaletteSon1(index).couleur = CouleurT.BackColor
                index = index + 1
            End If
        End If
        If CheckBoxV.Checked = True Then
            traitementV(CouleurV.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[v] v, w"
                DefPaletteSon1(index).couleur = CouleurV.BackColor
                index = index + 1
            End If
        End If
        If CheckBoxZ.Checked = True Then
            traitementZ(CouleurZ.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[z] s, z"
                DefPaletteSon1(index).couleur = CouleurZ.BackColor
                index = index + 1
            End If
        End If

        If CheckBoxING.Checked = True Then
            traitementIng(CouleurING.BackColor)
            If index < 10 Then
                DefPaletteSon1(index).nom = "[ŋ] ing"
                DefPaletteSon1(index).couleur = CouleurING.BackColor
                index = index + 1
            End If
        End If

        ' The silent-letter option is handled last and never takes a palette slot, so it does not
        ' count toward the ten entries.
        If CheckBoxMuette.Checked = True Then

            traitementMuetteSon(CouleurMuette.BackColor)

        End If
    End Sub

    ''' <summary>
    ''' Removes formatting through EffacerFormatage. Check boxes and button colours are left
    ''' untouched.
    ''' </summary>
    Private Sub BtnRAZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRAZ.Click

        EffacerFormatage()

    End Sub

    ''' <summary>
    ''' Unchecks every sound box plus bold, underline and the silent-letter option. The colour
    ''' option col keeps its state, and no button colour changes.
    ''' </summary>
    Private Sub BtnDeselectionner_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDeselectionner.Click
        CheckBoxA.Checked = False
        CheckBoxAI.Checked = False
        CheckBoxAN.Checked = False

        CheckBoxB.Checked = False

        CheckBoxCH.Checked = False

        CheckBoxD.Checked = False

        CheckBoxEU.Checked = False
        CheckBoxEZ.Checked = False

        CheckBoxF.Checked = False

        CheckBoxG.Checked = False
        CheckBoxGN.Checked = False

        CheckBoxI.Checked = False
        CheckBoxIEN.Checked = False
        CheckBoxIl.Checked = False
        CheckBoxIN.Checked = False
        CheckBoxING.Checked = False
        CheckBoxion.Checked = False

        CheckBoxJ.Checked = False

        CheckBoxK.Checked = False

        CheckBoxL.Checked = False

        CheckBoxM.Checked = False

        CheckBoxN.Checked = False

        CheckBoxO.Checked = False
        CheckBoxOI.Checked = False
        CheckBoxOIN.Checked = False
        CheckBoxON.Checked = False
        CheckBoxOU.Checked = False

        CheckBoxP.Checked = False

        CheckBoxR.Checked = False

        CheckBoxS.Checked = False

        CheckBoxT.Checked = False

        CheckBoxU.Checked = False
        CheckBoxUN.Checked = False

        CheckBoxV.Checked = False

        CheckBoxZ.Checked = False

        gras.Checked = False
        souligne.Checked = False
        CheckBoxMuette.Checked = False

    End Sub

    ''' <summary>
    ''' Saves all 36 button colours to a .dat file chosen by the user. The colours are written as
    ''' one List(Of String) serialised in a single call, in a fixed order that afficherCouleur
    ''' relies on when reading them back.
    ''' </summary>
    Public Sub enregistrerCouleur()

        Dim listeCouleur As New List(Of String)

        Dim stream As FileStream = Nothing
        Dim formatter As BinaryFormatter = New BinaryFormatter()

        Dim saveDialog As New SaveFileDialog()
        saveDialog.DefaultExt = "*.dat"
        saveDialog.Filter = "DAT Files|*.dat"

        ' The dialog opens on the last colour file used. SauvegardeSon1 is only replaced once the
        ' user confirms a non-empty name, so cancelling keeps the previous path.
        saveDialog.FileName = SauvegardeSon1

        If saveDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK And saveDialog.FileName.Length > 0 Then

            SauvegardeSon1 = saveDialog.FileName
            Try

                ' FileMode.Create overwrites an existing file of the same name instead of
                ' appending to it.
                stream = New FileStream(SauvegardeSon1, FileMode.Create)
                ' Each colour is stored as its HTML form: a named colour such as Color.Red gives
                ' "Red", and an unnamed one gives "#RRGGBB". The position in the list identifies
                ' the sound. Index 0 is CouleurA and index 35 is CouleurMuette, so inserting or
                ' moving a line here shifts every later index and must be mirrored in
                ' afficherCouleur.
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurA.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurEU.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurEZ.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurAI.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurO.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurI.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurOU.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurU.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurB.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurS.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurK.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurD.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurF.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurG.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurJ.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurL.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurM.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurN.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurGN.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurP.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurR.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurT.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurV.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurZ.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurCH.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurING.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurON.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurION.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurOI.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurOIN.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurAN.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurUN.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurIN.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurIEN.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurIl.BackColor))
                listeCouleur.Add(ColorTranslator.ToHtml(CouleurMuette.BackColor))

                ' The whole list is written in one call, and the stream is closed only after the
                ' write completes.
                formatter.Serialize(stream, listeCouleur)
                stream.Close()
            Catch ex As Exception
                ' If the FileStream constructor failed, stream is still Nothing, hence the check
                ' before closing it.
                If stream IsNot Nothing Then stream.Close()
                MsgBox("erreur à la création du fichier des couleurs")
            End Try

        End If

    End Sub


    ''' <summary>
    ''' Reloads the button colours from a .dat file written by enregistrerCouleur. After the user
    ''' confirms a file, the list is deserialised through ListeBinder and each entry is turned back
    ''' into a colour at the same index it was saved under.
    ''' </summary>
    Public Sub afficherCouleur()

        Dim listeCouleur As New List(Of String)

        Dim openDialog As New OpenFileDialog()
        Dim stream As FileStream = Nothing
        Dim formatter As BinaryFormatter = New BinaryFormatter()
        ' The binder is set before Deserialize, so every type named in the file is checked by
        ' ListeBinder.BindToType before it is rebuilt.
        formatter.Binder = New ListeBinder()

        Try
            openDialog.Filter = "DAT Files|*.dat"
            openDialog.FileName = SauvegardeSon1

            If openDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK And openDialog.FileName.Length > 0 Then
                SauvegardeSon1 = openDialog.FileName
            Else
                ' Cancelling leaves before any file is opened. Exit Sub inside Try simply returns,
                ' and no message is shown.
                Exit Sub
            End If

            ' FileMode.Open throws if the file no longer exists, and the Catch below turns that
            ' into a message box.
            stream = New FileStream(SauvegardeSon1, FileMode.Open)
            ' Deserialize returns Object, so this assignment converts at run time. It succeeds
            ' only for a List(Of String), so a selection file of booleans picked here by mistake
            ' ends in the Catch.
            listeCouleur = formatter.Deserialize(stream)

            ' Indices mirror the order in enregistrerCouleur. FromHtml accepts both the "#RRGGBB"
            ' and the named forms that ToHtml produces. If the list is shorter than 36, reading
            ' the first missing index throws, and the buttons already assigned before it keep
            ' their new colours.
            CouleurA.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(0))
            CouleurEU.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(1))
            CouleurEZ.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(2))
            CouleurAI.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(3))
            CouleurO.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(4))
            CouleurI.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(5))
            CouleurOU.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(6))
            CouleurU.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(7))
            CouleurB.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(8))
            CouleurS.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(9))
            CouleurK.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(10))
            CouleurD.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(11))
            CouleurF.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(12))
            CouleurG.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(13))
            CouleurJ.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(14))
            CouleurL.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(15))
            CouleurM.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(16))
            CouleurN.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(17))
            CouleurGN.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(18))
            CouleurP.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(19))
            CouleurR.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(20))
            CouleurT.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(21))
            CouleurV.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(22))
            CouleurZ.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(23))
            CouleurCH.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(24))
            CouleurING.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(25))
            CouleurON.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(26))
            CouleurION.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(27))
            CouleurOI.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(28))
            CouleurOIN.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(29))
            CouleurAN.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(30))
            CouleurUN.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(31))
            CouleurIN.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(32))
            CouleurIEN.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(33))
            CouleurIl.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(34))
            CouleurMuette.BackColor = System.Drawing.ColorTranslator.FromHtml(listeCouleur(35))
            ' The stream is closed before leaving on success. Every failure above jumps to the
            ' Catch, which closes the stream there instead.
            stream.Close()
        Catch ex As Exception
            If stream IsNot Nothing Then stream.Close()
            MsgBox("Erreur lors du traitement du fichier des couleurs")

        End Try

    End Sub


    ''' <summary>
    ''' Both buttons below simply delegate, so the file dialogs and error handling live in
    ''' afficherCouleur and enregistrerCouleur.
    ''' </summary>
    Private Sub ChargerCouleur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChargerCouleur.Click
        afficherCouleur()
    End Sub

    Private Sub EnregistrerConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnregistrerConfig.Click
        enregistrerCouleur()
    End Sub

    ''' <summary>
    ''' Restores which sound boxes are checked from a .dat file holding a List(Of Boolean). Entries
    ''' are read by position, and it uses a path of its own, SauvegardeSelection1, separate from the
    ''' colour file. Only the 35 sound boxes are set; bold, underline, col and the silent-letter
    ''' option keep their current state.
    ''' </summary>
    Public Sub ChargerSelectionSon()

        Dim listeBool As New List(Of Boolean)
        Dim openDialog As New OpenFileDialog()
        Dim stream As FileStream = Nothing
        Dim formatter As BinaryFormatter = New BinaryFormatter()
        formatter.Binder = New ListeBinder()

        Try
            openDialog.Filter = "DAT Files|*.dat"
            ' The dialog starts on the last selection file used, and the path is updated only when
            ' the user confirms a non-empty name.
            openDialog.FileName = SauvegardeSelection1

            If openDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK And openDialog.FileName.Length > 0 Then
                SauvegardeSelection1 = openDialog.FileName
            Else
                Exit Sub
            End If

            stream = New FileStream(SauvegardeSelection1, FileMode.Open)
            ' The file must hold a List(Of Boolean). A colour file chosen by mistake fails the
            ' run-time conversion and lands in the Catch.
            listeBool = formatter.Deserialize(stream)

            ' Entries follow the boxes in alphabetical order of their names, from A at 0 to Z at
            ' 34. A list shorter than 35 throws at the first missing index, and boxes set before
            ' it keep their new state.
            CheckBoxA.Checked = listeBool(0)
            CheckBoxAI.Checked = listeBool(1)
            CheckBoxAN.Checked = listeBool(2)
            CheckBoxB.Checked = listeBool(3)
            CheckBoxCH.Checked = listeBool(4)
            CheckBoxD.Checked = listeBool(5)
            CheckBoxEU.Checked = listeBool(6)
            CheckBoxEZ.Checked = listeBool(7)
            CheckBoxF.Checked = listeBool(8)
            CheckBoxG.Checked = listeBool(9)
            CheckBoxGN.Checked = listeBool(10)
            CheckBoxI.Checked = listeBool(11)
            CheckBoxIEN.Checked = listeBool(12)
            CheckBoxIl.Checked = listeBool(13)
            CheckBoxIN.Checked = listeBool(14)
            CheckBoxING.Checked = listeBool(15)
            CheckBoxion.Checked = listeBool(16)
            CheckBoxJ.Checked = listeBool(17)
            CheckBoxK.Checked = listeBool(18)
            CheckBoxL.Checked = listeBool(19)
            CheckBoxM.Checked = listeBool(20)
            CheckBoxN.Checked = listeBool(21)
            CheckBoxO.Checked = listeBool(22)
            CheckBoxOI.Checked = listeBool(23)
            CheckBoxOIN.Checked = listeBool(24)
            CheckBoxON.Checked = listeBool(25)
            CheckBoxOU.Checked = listeBool(26)
            CheckBoxP.Checked = listeBool(27)
            CheckBoxR.Checked = listeBool(28)
            CheckBoxS.Checked = listeBool(29)
            CheckBoxT.Checked = listeBool(30)
            CheckBoxU.Checked = listeBool(31)
            CheckBoxUN.Checked = listeBool(32)
            CheckBoxV.Checked = listeBool(33)
            CheckBoxZ.Checked = listeBool(34)

            stream.Close()
        Catch ex As Exception
            If stream IsNot Nothing Then stream.Close()
            MsgBox("Erreur lors du traitement du fichier des couleurs")

        End Try

    End Sub


    Private Sub ChargerSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChargerSelection.Click
        ChargerSelectionSon()
    End Sub

    ' Only the list types written by this window may be read back.
    Private Class ListeBinder
        Inherits SerializationBinder

        ''' <summary>
        ''' Called by BinaryFormatter for each type name it meets in the stream. The value returned
        ''' is the type the formatter will build, so refusing here stops deserialisation before any
        ''' object of that type exists.
        ''' </summary>
        Public Overrides Function BindToType(ByVal assemblyName As String, ByVal typeName As String) As Type
            ' Rebuilds the assembly-qualified name. Type.GetType returns Nothing when the name
            ' cannot be resolved, and Nothing passes neither test below, so it is refused too.
            Dim typeLu As Type = Type.GetType(typeName & ", " & assemblyName)
            ' Is compares Type objects by identity, so only these two exact closed generic types
            ' pass. A List(Of Integer), or a class derived from List(Of String), is refused.
            If typeLu Is GetType(List(Of String)) OrElse typeLu Is GetType(List(Of Boolean)) Then
                Return typeLu
            End If
            ' The exception ends Deserialize and reaches the caller's Catch, which closes the
            ' stream and shows its message box.
            Throw New SerializationException("Type non autorisé dans le fichier")
        End Function
    End Class
End Class
