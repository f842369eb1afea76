' Palette form that recolors the current Word selection. Each color button reads the live
' selection from the add-in's application, sets its font color, then collapses the selection to
' its end. The syllable and mute buttons take their colors from shared default values. On every
' activation, the button backgrounds are repainted from those same values, so each swatch matches
' the color it applies. Closing only hides the form.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop

Public Class PaletteSyllabes2
    Private Sub Noir_Click(sender As Object, e As EventArgs) Handles Noir.Click

        Dim TexteSelectionne As Word.Selection = Globals.ThisAddIn.Application.Selection

        ' An empty selection (a bare insertion point) is left untouched, so clicking with nothing
        ' selected does nothing.
        If TexteSelectionne.Text <> "" Then
            With TexteSelectionne
                .Font.Color = Word.WdColor.wdColorBlack   'changement de couleur
                ' Collapsing to the end removes the highlight and puts the cursor after the
                ' recolored text, ready for the next selection.
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            End With
        End If
    End Sub
    'Action au clic sur la palette
    Private Sub Syllabe1_Click(sender As Object, e As EventArgs) Handles Syllabe1.Click

        ' ToOle converts the Color into the OLE color integer that Word's Font.Color takes. The
        ' default is read at click time, so a changed default applies at once.
        Dim SyllabesCouleur As Integer = System.Drawing.ColorTranslator.ToOle(Syllabe1Defaut)
        Dim TexteSelectionne As Word.Selection = Globals.ThisAddIn.Application.Selection

        If TexteSelectionne.Text <> "" Then
            With TexteSelectionne
                .Font.Color = SyllabesCouleur   'changement de couleur
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            End With
        End If
    End Sub

    Private Sub Syllabe2_Click(sender As Object, e As EventArgs) Handles Syllabe2.Click

        Dim SyllabesCouleur As Integer = System.Drawing.ColorTranslator.ToOle(Syllabe2Defaut)
        Dim TexteSelectionne As Word.Selection = Globals.ThisAddIn.Application.Selection

        If TexteSelectionne.Text <> "" Then
            With TexteSelectionne
                .Font.Color = SyllabesCouleur   'changement de couleur
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            End With
        End If
    End Sub
    'Action au clic sur la palette
    Private Sub Muette_Click(sender As Object, e As EventArgs) Handles Muette.Click

        Dim SyllabesCouleur As Integer = System.Drawing.ColorTranslator.ToOle(MuettesDefaut)
        Dim TexteSelectionne As Word.Selection = Globals.ThisAddIn.Application.Selection

        If TexteSelectionne.Text <> "" Then
            With TexteSelectionne
                .Font.Color = SyllabesCouleur   'changement de couleur
                .Collapse(Word.WdCollapseDirection.wdCollapseEnd)
            End With
        End If
    End Sub


    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles Fermer.Click

        ' Hide keeps the form instance, so it can be shown again without being rebuilt.
        Me.Hide()  ' fermer la fenêtre de dialogue
    End Sub


    ''' <summary>
    ''' Activated runs each time the form regains focus, so defaults changed elsewhere show on the
    ''' buttons when the user returns.
    ''' </summary>
    Private Sub PaletteSyllabes2_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated

        Syllabe1.BackColor = Syllabe1Defaut
        Syllabe2.BackColor = Syllabe2Defaut
        Muette.BackColor = MuettesDefaut
    End Sub

End Class
