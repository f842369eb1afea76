''' <summary>
''' Edits the add-in's shared list of tool words through a list box that acts as a working copy.
''' Load and Cancel refill the box from the shared list. OK copies the box back into the shared list
''' and rewrites the words file as UTF-8, one word per line. Both buttons only hide the form.
''' </summary>
Public Class SetUpMotsOutils
    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        ' Clearing before refilling drops unsaved edits; without it, the shared words would be
        ' appended after the edited items.
        MotsOutil.Items.Clear()
        transferListeOutilVersListeBox()
        Me.Hide()
    End Sub

    Private Sub OK_Click(sender As Object, e As EventArgs) Handles OK.Click
        ' The shared list is rebuilt from scratch in list-box order, so words removed in the box
        ' disappear from it too.
        Globals.ThisAddIn.liste_outils.Clear()
        Dim indice As Integer
        Dim mot As String
        For indice = 0 To MotsOutil.Items.Count - 1
            mot = MotsOutil.Items(indice)
            Globals.ThisAddIn.liste_outils.Add(mot)
        Next
        transferListeVersFichier("c:\WordSyllabes\MotsOutils.txt")
        Me.Hide()
    End Sub
    Private Sub transferListeVersFichier(fichier As String)
        Try
            Dim indice As Integer
            Dim objWriter As System.IO.StreamWriter
            ' False overwrites rather than appends, so the file mirrors the list; an empty list
            ' leaves an empty file.
            objWriter = New System.IO.StreamWriter(fichier, False, System.Text.Encoding.UTF8)
            For indice = 0 To Globals.ThisAddIn.liste_outils.Count - 1
                objWriter.WriteLine(Globals.ThisAddIn.liste_outils(indice))
            Next
            objWriter.Close()
        Catch ex As Exception
            ' The shared list already holds the new words even when writing the file fails.
            MsgBox("Une erreur est suvenue lors de l'écritre dans le fichier MotsOutils.txt" + vbCrLf + ex.Message)
        End Try
    End Sub
    Private Sub transferListeOutilVersListeBox()
        Dim indice As Integer
        For indice = 0 To Globals.ThisAddIn.liste_outils.Count - 1
            MotsOutil.Items.Add(Globals.ThisAddIn.liste_outils(indice))
        Next
    End Sub

    Private Sub ButtonSupprimerMot_Click(sender As Object, e As EventArgs) Handles ButtonSupprimerMot.Click
        MotsOutil.Items.Remove(MotsOutil.SelectedItem)
    End Sub

    Private Sub ButtonAjouterMot_Click(sender As Object, e As EventArgs) Handles ButtonAjouterMot.Click
        ' Text is added as typed, including empty or repeated entries.
        MotsOutil.Items.Add(TextBoxAjouterMot.Text)
    End Sub

    ''' <summary>
    ''' Load fires only on first display; OK and Cancel just hide the form, and Cancel first puts
    ''' the shared list back in the list box, so later displays show the words last saved.
    ''' </summary>
    Private Sub SetUpMotsOutil_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MotsOutil.Items.Clear()
        transferListeOutilVersListeBox()
        TextBoxAjouterMot.Text = ""
    End Sub

    Private Sub SetUpMotsOutils_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Activated fires each time the form regains focus, so the entry box is cleared on every
        ' display.
        TextBoxAjouterMot.Text = ""
    End Sub
End Class
