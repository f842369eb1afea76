Imports Word = Microsoft.Office.Interop.Word
Imports Office = Microsoft.Office.Core

''' <summary>
''' The add-in that Word loads: it reads the function words and the preferences at start and gives
''' Word its ribbon.
''' </summary>
Public Class ThisAddIn

    ''' <summary>
    ''' Word's Application, handed in by the host that loads the add-in.
    ''' </summary>
    Public Application As Word.Application

    ''' <summary>
    ''' The function words ("mots outils") that syllabiser and traitementMuette skip.
    ''' </summary>
    Public liste_outils As New List(Of String)

    ''' <summary>
    ''' c:\WordSyllabes\ as this system writes it: under Mono the backslash is no separator, and
    ''' the folder is c:/WordSyllabes below the current folder, where MONO_IOMAP puts the files
    ''' that SetUpMotsOutils writes.
    ''' </summary>
    Shared ReadOnly dossier As String = "c:\WordSyllabes\".Replace("\"c, IO.Path.DirectorySeparatorChar)
    Shared ReadOnly fichierMotsOutils As String = dossier & "MotsOutils.txt"
    Shared ReadOnly fichierPreferences As String = dossier & "Preferences.txt"

    Public Sub New(application As Word.Application)
        Me.Application = application
    End Sub

    ''' <summary>
    ''' Run by the host when it loads the add-in. MotsOutils.txt is the file that SetUpMotsOutils
    ''' writes, one word a line.
    ''' </summary>
    Public Sub ThisAddIn_Startup()
        Globals.ThisAddIn = Me
        IO.Directory.CreateDirectory(dossier)
        If IO.File.Exists(fichierMotsOutils) Then
            liste_outils.AddRange(IO.File.ReadAllLines(fichierMotsOutils, System.Text.Encoding.UTF8))
        End If
        If IO.File.Exists(fichierPreferences) Then
            Dim lignes() As String = IO.File.ReadAllLines(fichierPreferences)
            Syllabe1Defaut = ColorTranslator.FromHtml(lignes(0))
            Syllabe2Defaut = ColorTranslator.FromHtml(lignes(1))
            MuettesDefaut = ColorTranslator.FromHtml(lignes(2))
            SyllabeGras = Boolean.Parse(lignes(3))
        Else
            parametreParDefaut()
        End If
    End Sub

    ''' <summary>
    ''' Keeps the choices of the Préférences dialog for the next start, one value a line.
    ''' </summary>
    Public Sub sauvegarderPreferences()
        IO.File.WriteAllLines(fichierPreferences, {ColorTranslator.ToHtml(Syllabe1Defaut),
                              ColorTranslator.ToHtml(Syllabe2Defaut), ColorTranslator.ToHtml(MuettesDefaut),
                              SyllabeGras.ToString})
    End Sub

    Public Sub parametreParDefaut()
        Syllabe1Defaut = Color.Blue
        Syllabe2Defaut = Color.Red
        MuettesDefaut = Color.Gray
        SyllabeGras = False
    End Sub

    Public Function CreateRibbonExtensibilityObject() As Office.IRibbonExtensibility
        Return New Ribbon()
    End Function

End Class

''' <summary>
''' The running add-in, for the modules and forms.
''' </summary>
Friend NotInheritable Class Globals
    Friend Shared ThisAddIn As ThisAddIn
End Class
