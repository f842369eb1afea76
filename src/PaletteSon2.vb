' A Word add-in form with ten colour buttons, Son1 to Son10. The buttons are filled in order from
' DefPaletteSon1 and then DefPaletteSon2, each entry giving a button its colour and a tooltip with
' the entry's name. Clicking a button applies its colour to the text selected in Word, either as
' font colour or as shading, depending on ComboBox1, and then collapses the selection to its end.
' Load creates the tooltips, fills the buttons and picks font mode. Activated fills them again
' each time the form comes to the front and blanks the buttons that get no entry. The Noir and
' Muette buttons apply fixed colours instead of palette entries.
Imports Microsoft.Office.Interop

Public Class PaletteSon2

    ''' <summary>
    ''' Each ToolTip in the list is typed as ToolTip, and each one belongs to the Son button with
    ''' the same number. They stay Nothing until Load creates them, so both fill routines depend on
    ''' Load having run first.
    ''' </summary>
    Dim tooltip1, tooltip2, tooltip3, tooltip4, tooltip5, tooltip6, tooltip7, tooltip8, tooltip9, tooltip10 As ToolTip

    ''' <summary>
    ''' Refills the ten buttons so that changes made to the two lists while the form was hidden show
    ''' up. It also blanks any button that no longer has an entry.
    ''' </summary>
    Private Sub PaletteSon2_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' i is the number of the next button to fill, from 1 to 10, and it carries over from the
        ' first list to the second. j is the position within the list being read.
        Dim i, j As Integer
        i = 1
        j = 0
        ' Any exception during the fill stops it silently. The buttons already filled keep their
        ' new values, and i is left at the first button not filled, which the clearing loop after
        ' the Try uses.
        Try
            ' Reads the first list until it meets an entry with an empty name or until all ten
            ' buttons are taken. An entry with an empty name ends this list even if named entries
            ' follow it.
            Do While DefPaletteSon1(j).nom <> "" And i < 11
                ' Turns the button number into the button itself and its own tooltip.
                Select Case i
                    Case 1
                        Son1.BackColor = DefPaletteSon1(j).couleur
                        tooltip1.SetToolTip(Son1, DefPaletteSon1(j).nom)
                    Case 2
                        Son2.BackColor = DefPaletteSon1(j).couleur
                        tooltip2.SetToolTip(Son2, DefPaletteSon1(j).nom)
                    Case 3
                        Son3.BackColor = DefPaletteSon1(j).couleur
                        tooltip3.SetToolTip(Son3, DefPaletteSon1(j).nom)
                    Case 4
                        Son4.BackColor = DefPaletteSon1(j).couleur
                        tooltip4.SetToolTip(Son4, DefPaletteSon1(j).nom)
                    Case 5
                        Son5.BackColor = DefPaletteSon1(j).couleur
                        tooltip5.SetToolTip(Son5, DefPaletteSon1(j).nom)
                    Case 6
                        Son6.BackColor = DefPaletteSon1(j).couleur
                        tooltip6.SetToolTip(Son6, DefPaletteSon1(j).nom)
                    Case 7
                        Son7.BackColor = DefPaletteSon1(j).couleur
                        tooltip7.SetToolTip(Son7, DefPaletteSon1(j).nom)
                    Case 8
                        Son8.BackColor = DefPaletteSon1(j).couleur
                        tooltip8.SetToolTip(Son8, DefPaletteSon1(j).nom)
                    Case 9
                        Son9.BackColor = DefPaletteSon1(j).couleur
                        tooltip9.SetToolTip(Son9, DefPaletteSon1(j).nom)
                    Case 10
                        Son10.BackColor = DefPaletteSon1(j).couleur
                        tooltip10.SetToolTip(Son10, DefPaletteSon1(j).nom)
                End Select
                ' One list entry fills exactly one button, so both counters move forward together.
                i += 1
                j += 1
            Loop

            ' Only j goes back to zero, so the second list carries on from the next free button.
            ' For example, three named entries in the first list leave i at 4, and the second
            ' list's first entry goes to Son4.
            j = 0
            ' Same stop rules as the first loop. This loop does not run at all when the first list
            ' already filled all ten buttons.
            Do While DefPaletteSon2(j).nom <> "" And i < 11
                Select Case i
                    Case 1
                        Son1.BackColor = DefPaletteSon2(j).couleur
                        tooltip1.SetToolTip(Son1, DefPaletteSon2(j).nom)
                    Case 2
                        Son2.BackColor = DefPaletteSon2(j).couleur
                        tooltip2.SetToolTip(Son2, DefPaletteSon2(j).nom)
                    Case 3
                        Son3.BackColor = DefPaletteSon2(j).couleur
                        tooltip3.SetToolTip(Son3, DefPaletteSon2(j).nom)
                    Case 4
                        Son4.BackColor = DefPaletteSon2(j).couleur
                        tooltip4.SetToolTip(Son4, DefPaletteSon2(j).nom)
                    Case 5
                        Son5.BackColor = DefPaletteSon2(j).couleur
                        tooltip5.SetToolTip(Son5, DefPaletteSon2(j).nom)
                    Case 6
                        Son6.BackColor = DefPaletteSon2(j).couleur
                        tooltip6.SetToolTip(Son6, DefPaletteSon2(j).nom)
                    Case 7
                        Son7.BackColor = DefPaletteSon2(j).couleur
                        tooltip7.SetToolTip(Son7, DefPaletteSon2(j).nom)
                    Case 8
                        Son8.BackColor = DefPaletteSon2(j).couleur
                        tooltip8.SetToolTip(Son8, DefPaletteSon2(j).nom)
                    Case 9
                        Son9.BackColor = DefPaletteSon2(j).couleur
                        tooltip9.SetToolTip(Son9, DefPaletteSon2(j).nom)
                    Case 10
                        Son10.BackColor = DefPaletteSon2(j).couleur
                        tooltip10.SetToolTip(Son10, DefPaletteSon2(j).nom)
                End Select
                i += 1
                j += 1
            Loop
        Catch ex As Exception
        End Try

        ' Buttons past the last entry lose the colour and name of an earlier fill, so none applies
        ' a sound that is no longer ticked.
        Dim bulles() As ToolTip = {tooltip1, tooltip2, tooltip3, tooltip4, tooltip5, tooltip6, tooltip7, tooltip8, tooltip9, tooltip10}
        ' Clears from the first unfilled button up to Son10. For example, 3 entries from the first
        ' list and 2 from the second leave i at 6, so Son6 to Son10 are cleared. When i is 11, the
        ' loop does nothing.
        For k As Integer = i To 10
            ' A lookup by name only searches controls placed directly on the form. The Son buttons
            ' must stay direct children of the form, or the lookup returns Nothing.
            Me.Controls("Son" & k).BackColor = Color.Empty
            ' bulles starts at index 0, so button k uses element k - 1.
            bulles(k - 1).SetToolTip(Me.Controls("Son" & k), "")
        Next

        ' Shows the current default colour for the Muette button, since that button applies this
        ' same value when clicked.
        Muette.BackColor = VariablesGlobales.MuettesDefaut
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it. The instance and its tooltips survive, so showing it
    ''' again raises Activated and not Load.
    ''' </summary>
    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles Fermer.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Applies black as the font colour or white as the shading, depending on the mode in
    ''' ComboBox1. It does nothing when the selection has no text.
    ''' </summary>
    Private Sub Noir_Click(sender As Object, e As EventArgs) Handles Noir.Click

        ' Works on the live selection of the Word application that hosts the add-in.
        Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection
        If sel.Text <> "" Then
            With sel
                If ComboBox1.SelectedIndex = 0 Then
                    .Font.Color = Word.WdColor.wdColorBlack
                Else
                    .Shading.BackgroundPatternColor = Word.WdColor.wdColorWhite
                End If
                ' Collapsing moves the insertion point to the end of the changed text. The colour
                ' stays on that text, and the text is no longer selected.
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            End With
        End If

    End Sub

    ''' <summary>
    ''' Applies the colour of the first filled palette entry to the Word selection.
    ''' </summary>
    Private Sub Son1_Click(sender As Object, e As EventArgs) Handles Son1.Click
        Try
            ' Word colour properties take an OLE colour value, where red sits in the low byte. For
            ' example, pure red (255, 0, 0) becomes 255, and pure blue becomes 16711680.
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son1.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            ' When the selection's text is empty, nothing is changed.
            If sel.Text <> "" Then
                With sel
                    ' Index 0 means font colour. Any other index colours the shading behind the
                    ' selected text.
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            ' Any failure while reading the colour or changing the selection ends up here, and the
            ' user sees this message instead of an error.
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps as Son1_Click, for the second filled entry.
    ''' </summary>
    Private Sub Son2_Click(sender As Object, e As EventArgs) Handles Son2.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son2.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for the third filled entry. This is the first entry of DefPaletteSon2 when the
    ''' first list had only two named entries.
    ''' </summary>
    Private Sub Son3_Click(sender As Object, e As EventArgs) Handles Son3.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son3.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for the fourth filled entry.
    ''' </summary>
    Private Sub Son4_Click(sender As Object, e As EventArgs) Handles Son4.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son4.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for the fifth filled entry.
    ''' </summary>
    Private Sub Son5_Click(sender As Object, e As EventArgs) Handles Son5.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son5.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try

    End Sub

    ''' <summary>
    ''' Same steps for the sixth filled entry. After an Activated refill with fewer than six
    ''' entries, this button is blank.
    ''' </summary>
    Private Sub Son6_Click(sender As Object, e As EventArgs) Handles Son6.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son6.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for the seventh filled entry.
    ''' </summary>
    Private Sub Son7_Click(sender As Object, e As EventArgs) Handles Son7.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son7.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for the eighth filled entry.
    ''' </summary>
    Private Sub Son8_Click(sender As Object, e As EventArgs) Handles Son8.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son8.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for the ninth filled entry.
    ''' </summary>
    Private Sub Son9_Click(sender As Object, e As EventArgs) Handles Son9.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son9.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Same steps for the tenth and last filled entry. No entry past the tenth is ever shown.
    ''' </summary>
    Private Sub Son10_Click(sender As Object, e As EventArgs) Handles Son10.Click
        Try
            Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(Son10.BackColor)
            Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection

            If sel.Text <> "" Then
                With sel
                    If ComboBox1.SelectedIndex = 0 Then
                        .Font.Color = maCouleurOLE
                    Else
                        .Shading.BackgroundPatternColor = maCouleurOLE
                    End If
                    .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
                End With
            End If
        Catch ex As Exception
            MsgBox("Cette case ne correspond à aucun son coché")
        End Try
    End Sub

    ''' <summary>
    ''' Always sets the font colour, whatever mode ComboBox1 shows. The colour is read from
    ''' MuettesDefaut at click time, so a later change to it applies even before the next Activated
    ''' refill.
    ''' </summary>
    Private Sub Muette_Click(sender As Object, e As EventArgs) Handles Muette.Click

        ' Uses the same OLE conversion as the Son buttons.
        Dim maCouleurOLE As Integer = System.Drawing.ColorTranslator.ToOle(VariablesGlobales.MuettesDefaut)
        Dim sel As Word.Selection = Globals.ThisAddIn.Application.Selection
        If sel.Text <> "" Then
            With sel
                .Font.Color = maCouleurOLE
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            End With
        End If

    End Sub

    ''' <summary>
    ''' Runs once for each form instance, before the first Activated. The tooltips are created here
    ''' because both fill routines call SetToolTip on them.
    ''' </summary>
    Private Sub PaletteSon2_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each button is registered with an empty tooltip, so a button that gets no entry shows no
        ' text.
        tooltip1 = New ToolTip() : tooltip1.SetToolTip(Me.Son1, "")
        tooltip2 = New ToolTip() : tooltip2.SetToolTip(Me.Son2, "")
        tooltip3 = New ToolTip() : tooltip3.SetToolTip(Me.Son3, "")
        tooltip4 = New ToolTip() : tooltip4.SetToolTip(Me.Son4, "")
        tooltip5 = New ToolTip() : tooltip5.SetToolTip(Me.Son5, "")
        tooltip6 = New ToolTip() : tooltip6.SetToolTip(Me.Son6, "")
        tooltip7 = New ToolTip() : tooltip7.SetToolTip(Me.Son7, "")
        tooltip8 = New ToolTip() : tooltip8.SetToolTip(Me.Son8, "")
        tooltip9 = New ToolTip() : tooltip9.SetToolTip(Me.Son9, "")
        tooltip10 = New ToolTip() : tooltip10.SetToolTip(Me.Son10, "")

        Dim i, j As Integer
        i = 1
        j = 0
        Try
            ' Same fill as in Activated, from DefPaletteSon1 and then DefPaletteSon2, but without
            ' clearing leftover buttons, since nothing has been filled yet.
            Do While DefPaletteSon1(j).nom <> "" And i < 11
                Select Case i
                    Case 1
                        Son1.BackColor = DefPaletteSon1(j).couleur
                        tooltip1.SetToolTip(Son1, DefPaletteSon1(j).nom)
                    Case 2
                        Son2.BackColor = DefPaletteSon1(j).couleur
                        tooltip2.SetToolTip(Son2, DefPaletteSon1(j).nom)
                    Case 3
                        Son3.BackColor = DefPaletteSon1(j).couleur
                        tooltip3.SetToolTip(Son3, DefPaletteSon1(j).nom)
                    Case 4
                        Son4.BackColor = DefPaletteSon1(j).couleur
                        tooltip4.SetToolTip(Son4, DefPaletteSon1(j).nom)
                    Case 5
                        Son5.BackColor = DefPaletteSon1(j).couleur
                        tooltip5.SetToolTip(Son5, DefPaletteSon1(j).nom)
                    Case 6
                        Son6.BackColor = DefPaletteSon1(j).couleur
                        tooltip6.SetToolTip(Son6, DefPaletteSon1(j).nom)
                    Case 7
                        Son7.BackColor = DefPaletteSon1(j).couleur
                        tooltip7.SetToolTip(Son7, DefPaletteSon1(j).nom)
                    Case 8
                        Son8.BackColor = DefPaletteSon1(j).couleur
                        tooltip8.SetToolTip(Son8, DefPaletteSon1(j).nom)
                    Case 9
                        Son9.BackColor = DefPaletteSon1(j).couleur
                        tooltip9.SetToolTip(Son9, DefPaletteSon1(j).nom)
                    Case 10
                        Son10.BackColor = DefPaletteSon1(j).couleur
                        tooltip10.SetToolTip(Son10, DefPaletteSon1(j).nom)
                End Select
                i += 1
                j += 1
            Loop

            j = 0
            Do While DefPaletteSon2(j).nom <> "" And i < 11
                Select Case i
                    Case 1
                        Son1.BackColor = DefPaletteSon2(j).couleur
                        tooltip1.SetToolTip(Son1, DefPaletteSon2(j).nom)
                    Case 2
                        Son2.BackColor = DefPaletteSon2(j).couleur
                        tooltip2.SetToolTip(Son2, DefPaletteSon2(j).nom)
                    Case 3
                        Son3.BackColor = DefPaletteSon2(j).couleur
                        tooltip3.SetToolTip(Son3, DefPaletteSon2(j).nom)
                    Case 4
                        Son4.BackColor = DefPaletteSon2(j).couleur
                        tooltip4.SetToolTip(Son4, DefPaletteSon2(j).nom)
                    Case 5
                        Son5.BackColor = DefPaletteSon2(j).couleur
                        tooltip5.SetToolTip(Son5, DefPaletteSon2(j).nom)
                    Case 6
                        Son6.BackColor = DefPaletteSon2(j).couleur
                        tooltip6.SetToolTip(Son6, DefPaletteSon2(j).nom)
                    Case 7
                        Son7.BackColor = DefPaletteSon2(j).couleur
                        tooltip7.SetToolTip(Son7, DefPaletteSon2(j).nom)
                    Case 8
                        Son8.BackColor = DefPaletteSon2(j).couleur
                        tooltip8.SetToolTip(Son8, DefPaletteSon2(j).nom)
                    Case 9
                        Son9.BackColor = DefPaletteSon2(j).couleur
                        tooltip9.SetToolTip(Son9, DefPaletteSon2(j).nom)
                    Case 10
                        Son10.BackColor = DefPaletteSon2(j).couleur
                        tooltip10.SetToolTip(Son10, DefPaletteSon2(j).nom)
                End Select
                i += 1
                j += 1
            Loop
        Catch ex As Exception
        End Try
        ' Starts in font colour mode, the mode that the Son and Noir buttons use for index 0.
        ComboBox1.SelectedIndex = 0
    End Sub
End Class
