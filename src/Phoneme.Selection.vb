' Saves which of 35 phoneme checkboxes are ticked by writing their states, in a fixed order, as a
' binary-serialized List(Of Boolean) to a .dat file the user picks. The chosen path is kept in
' SauvegardeSelection1, so the next save dialog opens on it. The EnregistrerSelection button
' starts the save. Two other checkboxes turn their text red when ticked and black when not.
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Partial Public Class Phoneme
    Inherits System.Windows.Forms.Form

    Sub EnregisterSelectionSon() '' enregistre les paramétres d'ajout de son
        Dim CocheSon As New List(Of Boolean) '' création d'une liste vide de boolean(vrai/faux) 
        Dim CocheSonfichier As FileStream = Nothing
        Dim f As New BinaryFormatter
        Dim sfd As New SaveFileDialog
        sfd.DefaultExt = "*.dat"
        sfd.Filter = "DAT Files|*.dat"
        ' Pre-fills the dialog with the path from the last save.
        sfd.FileName = SauvegardeSelection1
        ' If the dialog is cancelled, nothing is written and the stored path stays the same.
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK And sfd.FileName.Length > 0 _
                Then ''montre une boite de dialoque qui permet de choisir un chemin de fichier.
            ' The path is stored before the write, so it is kept even if writing then fails.
            SauvegardeSelection1 = sfd.FileName ''recupére le chemin du fichier et l'enregistrent dans la memoire des parametres 
            Try
                ' FileMode.Create replaces any existing file at that path.
                CocheSonfichier = New FileStream(SauvegardeSelection1, FileMode.Create) '' création d'un objet FileStream avec le chemin du fichier.
                ' The list holds no names, so a value's position is all that ties it to its
                ' checkbox. For example, index 0 is A and index 34 is Z. Inserting or reordering
                ' lines shifts every later value.
                CocheSon.Add(CheckBoxA.Checked) ''Ajoute, dans l'ordre, l'etat de la CheckBox a la liste 
                CocheSon.Add(CheckBoxAI.Checked)
                CocheSon.Add(CheckBoxAN.Checked)
                CocheSon.Add(CheckBoxB.Checked)
                CocheSon.Add(CheckBoxCH.Checked)
                CocheSon.Add(CheckBoxD.Checked)
                CocheSon.Add(CheckBoxEU.Checked)
                CocheSon.Add(CheckBoxEZ.Checked)
                CocheSon.Add(CheckBoxF.Checked)
                CocheSon.Add(CheckBoxG.Checked)
                CocheSon.Add(CheckBoxGN.Checked)
                CocheSon.Add(CheckBoxI.Checked)
                CocheSon.Add(CheckBoxIEN.Checked)
                CocheSon.Add(CheckBoxIl.Checked)
                CocheSon.Add(CheckBoxIN.Checked)
                CocheSon.Add(CheckBoxING.Checked)
                CocheSon.Add(CheckBoxion.Checked)
                CocheSon.Add(CheckBoxJ.Checked)
                CocheSon.Add(CheckBoxK.Checked)
                CocheSon.Add(CheckBoxL.Checked)
                CocheSon.Add(CheckBoxM.Checked)
                CocheSon.Add(CheckBoxN.Checked)
                CocheSon.Add(CheckBoxO.Checked)
                CocheSon.Add(CheckBoxOI.Checked)
                CocheSon.Add(CheckBoxOIN.Checked)
                CocheSon.Add(CheckBoxON.Checked)
                CocheSon.Add(CheckBoxOU.Checked)
                CocheSon.Add(CheckBoxP.Checked)
                CocheSon.Add(CheckBoxR.Checked)
                CocheSon.Add(CheckBoxS.Checked)
                CocheSon.Add(CheckBoxT.Checked)
                CocheSon.Add(CheckBoxU.Checked)
                CocheSon.Add(CheckBoxUN.Checked)
                CocheSon.Add(CheckBoxV.Checked)
                CocheSon.Add(CheckBoxZ.Checked)

                ' If Serialize throws, the Close on the next line is skipped, so the Catch closes
                ' the stream instead.
                f.Serialize(CocheSonfichier, CocheSon) ''enregistre la liste dans le fichier grace au serializer.
                CocheSonfichier.Close() ''ferme le fichier .
            Catch ex As Exception
                ' The stream is still Nothing if opening the file failed.
                If CocheSonfichier IsNot Nothing Then CocheSonfichier.Close()
                MsgBox("Erreur lors du traitement du fichier des couleurs")
            End Try
        End If
    End Sub

    Private Sub EnregistrerSelection_Click(sender As Object, e As EventArgs) Handles EnregistrerSelection.Click
        EnregisterSelectionSon()
    End Sub
    ''' <summary>
    ''' The text colour shows the option's state: red when ticked, black otherwise.
    ''' </summary>
    Private Sub col_CheckedChanged(sender As Object, e As EventArgs) Handles col.CheckedChanged
        If col.Checked() = True Then
            col.ForeColor = Color.Red
        Else
            col.ForeColor = Color.Black
        End If
    End Sub

    Private Sub Surligne_CheckedChanged(sender As Object, e As EventArgs) Handles Surligne.CheckedChanged
        If Surligne.Checked() = True Then
            Surligne.ForeColor = Color.Red
        Else
            Surligne.ForeColor = Color.Black
        End If
    End Sub
End Class
