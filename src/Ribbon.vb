Imports Office = Microsoft.Office.Core

''' <summary>
''' The add-in's ribbon, in Office's Ribbon XML (Ribbon.xml): Word calls the onAction of each
''' button with that button.
''' </summary>
Public Class Ribbon
    Implements Office.IRibbonExtensibility

    ' Each form is created once: the forms only Hide, and their ticks and colours come back with
    ' them on the next click.
    Private sons As Phoneme
    Private groupes As Phoneme2
    Private lettres As BtLettres
    Private paletteSons As PaletteSon2
    Private paletteSyllabes As PaletteSyllabes2
    Private preferences As PreferenceS
    Private motsOutils As SetUpMotsOutils

    Public Function GetCustomUI(RibbonID As String) As String Implements Office.IRibbonExtensibility.GetCustomUI
        Using lecteur As New IO.StreamReader(GetType(Ribbon).Assembly.GetManifestResourceStream("WordSyllabes.Ribbon.xml"))
            Return lecteur.ReadToEnd()
        End Using
    End Function

    ''' <summary>
    ''' A dialog keeps Word waiting until it hides; a palette floats while the user goes on
    ''' selecting text.
    ''' </summary>
    Private Shared Sub Montrer(Of T As {Form, New})(ByRef forme As T, flottante As Boolean)
        If forme Is Nothing Then forme = New T
        If flottante Then
            forme.Show()
            forme.Activate()
        Else
            forme.ShowDialog()
        End If
    End Sub

    Public Sub Syllabes_Click(control As Office.IRibbonControl)
        ModSyllabe.syllabiser()
    End Sub

    Public Sub Sons_Click(control As Office.IRibbonControl)
        Montrer(sons, False)
    End Sub

    Public Sub Groupes_Click(control As Office.IRibbonControl)
        Montrer(groupes, False)
    End Sub

    Public Sub Lettres_Click(control As Office.IRibbonControl)
        Montrer(lettres, False)
    End Sub

    Public Sub PaletteSons_Click(control As Office.IRibbonControl)
        Montrer(paletteSons, True)
    End Sub

    Public Sub PaletteSyllabes_Click(control As Office.IRibbonControl)
        Montrer(paletteSyllabes, True)
    End Sub

    Public Sub Preferences_Click(control As Office.IRibbonControl)
        Montrer(preferences, False)
    End Sub

    Public Sub MotsOutils_Click(control As Office.IRibbonControl)
        Montrer(motsOutils, False)
    End Sub

    Public Sub Effacer_Click(control As Office.IRibbonControl)
        ModSyllabe.EffacerFormatage()
    End Sub

End Class
