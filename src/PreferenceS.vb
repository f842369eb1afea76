''' <summary>
''' A preferences dialog where the user picks colours for two syllable colours and for silent
''' letters, or switches on a bold-syllable mode instead of syllable colours. While the dialog is
''' open, each colour lives only in its button's BackColor. OK copies the colours into the shared
''' Syllabe1Defaut, Syllabe2Defaut and MuettesDefaut and then asks the add-in to save. SyllabeGras
''' changes as soon as a radio button is checked, while the colours change only on OK.
''' </summary>
Public Class PreferenceS

    ''' <summary>
    ''' Keeps the picked colour in the button itself, and the same applies to the other two colour
    ''' buttons.
    ''' </summary>
    Private Sub CouleurSyllabe1_Click(sender As Object, e As EventArgs) Handles CouleurSyllabe1.Click
        Dim ColorDlg As New System.Windows.Forms.ColorDialog
        If ColorDlg.ShowDialog() = DialogResult.OK Then
            CouleurSyllabe1.BackColor = ColorDlg.Color
        End If
    End Sub

    Private Sub CouleurSyllabe2_Click(sender As Object, e As EventArgs) Handles CouleurSyllabe2.Click
        Dim ColorDlg As New System.Windows.Forms.ColorDialog
        If ColorDlg.ShowDialog() = DialogResult.OK Then
            CouleurSyllabe2.BackColor = ColorDlg.Color
        End If
    End Sub

    Private Sub CouleurMuettes_Click(sender As Object, e As EventArgs) Handles CouleurMuettes.Click
        Dim ColorDlg As New System.Windows.Forms.ColorDialog
        If ColorDlg.ShowDialog() = DialogResult.OK Then
            CouleurMuettes.BackColor = ColorDlg.Color
        End If
    End Sub

    Private Sub Preference_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CouleurSyllabe1.BackColor = Syllabe1Defaut
        CouleurSyllabe2.BackColor = Syllabe2Defaut
        CouleurMuettes.BackColor = MuettesDefaut
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' In bold mode the syllable buttons show no colour, so their BackColor is not copied back
        ' and the stored syllable colours stay as they were.
        If SyllabeEnGrasO.Checked = False Then
            Syllabe1Defaut = CouleurSyllabe1.BackColor
            Syllabe2Defaut = CouleurSyllabe2.BackColor
        End If
        MuettesDefaut = CouleurMuettes.BackColor
        ' Saving runs after the shared values are updated, so it writes the new colours.
        Globals.ThisAddIn.sauvegarderPreferences()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Preference_Load also handles Load and sets the same three colours. Here the bold branch then
    ''' blanks the two syllable buttons.
    ''' </summary>
    Private Sub PreferenceS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CouleurSyllabe1.BackColor = Syllabe1Defaut
        CouleurSyllabe2.BackColor = Syllabe2Defaut
        CouleurMuettes.BackColor = MuettesDefaut

        If SyllabeGras Then
            SyllabeEnGrasO.Checked = True
            CouleurSyllabe1.BackColor = Nothing
            CouleurSyllabe2.BackColor = Nothing
        Else
            SyllabeEnGrasN.Checked = True
            CouleurSyllabe1.BackColor = Syllabe1Defaut
            CouleurSyllabe2.BackColor = Syllabe2Defaut
        End If


    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Hide()
    End Sub

    Private Sub ParametreDefaut_Click(sender As Object, e As EventArgs) Handles ParametreDefaut.Click
        ' The buttons are refreshed from the shared values after this call.
        Globals.ThisAddIn.parametreParDefaut()
        CouleurSyllabe1.BackColor = Syllabe1Defaut
        CouleurSyllabe2.BackColor = Syllabe2Defaut
        CouleurMuettes.BackColor = MuettesDefaut

        ' Checking SyllabeEnGrasN fires its CheckedChanged handler only if it was not already
        ' checked. That handler re-enables the syllable buttons.
        SyllabeGras = False
        ' The radio buttons show the mode that OK will save.
        SyllabeEnGrasN.Checked = True


    End Sub

    Private Sub SyllabeEnGrasO_CheckedChanged(sender As Object, e As EventArgs) Handles SyllabeEnGrasO.CheckedChanged

        SyllabeGras = True

        ' Disabling the buttons stops colour picking while bold mode is on.
        CouleurSyllabe1.Enabled = False
        CouleurSyllabe1.BackColor = Nothing
        CouleurSyllabe2.Enabled = False
        CouleurSyllabe2.BackColor = Nothing

    End Sub

    Private Sub SyllabeEnGrasN_CheckedChanged(sender As Object, e As EventArgs) Handles SyllabeEnGrasN.CheckedChanged
        SyllabeGras = False

        CouleurSyllabe1.Enabled = True
        ' Shows the stored colours, not anything picked before bold mode was chosen.
        CouleurSyllabe1.BackColor = Syllabe1Defaut
        CouleurSyllabe2.Enabled = True
        CouleurSyllabe2.BackColor = Syllabe2Defaut

    End Sub
End Class
