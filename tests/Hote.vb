Imports Word = Microsoft.Office.Interop.Word

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the add-in as the Word stand-in host does, answers the dialogs that open while a ribbon
''' command runs, and reads the document's formatting character by character.
''' </summary>
Module Hote
    ' The add-in's files, where Mono puts c:\WordSyllabes\.
    Public Const MotsOutils As String = "c:/WordSyllabes/MotsOutils.txt"
    Public Const Preferences As String = "c:/WordSyllabes/Preferences.txt"

    ''' <summary>
    ''' A new document holding texte, the add-in started on it with no saved file unless garder,
    ''' and its ribbon.
    ''' </summary>
    Function Demarrer(texte As String, Optional garder As Boolean = False) As WordSyllabes.Ribbon
        Surveiller()
        If Not garder Then
            IO.File.Delete(MotsOutils)
            IO.File.Delete(Preferences)
        End If
        Dim addIn As New WordSyllabes.ThisAddIn(New Word.Application(texte))
        addIn.ThisAddIn_Startup()
        Return addIn.CreateRibbonExtensibilityObject()
    End Function

    Private surveillance As Threading.Timer

    ''' <summary>
    ''' A test that still runs a minute after it started waits on a dialog that nobody answers:
    ''' the run stops and fails instead of waiting for ever.
    ''' </summary>
    Private Sub Surveiller()
        If surveillance Is Nothing Then
            surveillance = New Threading.Timer(Sub()
                                                   Console.Error.WriteLine("A test is blocked on an open dialog.")
                                                   Environment.Exit(3)
                                               End Sub)
        End If
        surveillance.Change(60000, Threading.Timeout.Infinite)
    End Sub

    Function Document() As Word.Document
        Return WordSyllabes.Globals.ThisAddIn.Application.ActiveDocument
    End Function

    Sub Selectionner(debut As Integer, fin As Integer)
        Document.Range(debut, fin).Select()
    End Sub

    ''' <summary>
    ''' One character a document character: lire gives it from that character's formatting.
    ''' </summary>
    Function Dessin(lire As Func(Of Word.Range, Char)) As String
        Dim doc = Document()
        Return New String(Enumerable.Range(0, doc.Range().End).Select(Function(i) lire(doc.Range(i, i + 1))).ToArray())
    End Function

    ''' <summary>
    ''' Font colours: "1" for couleurs(0), "2" for couleurs(1)..., "." for none, "?" for another.
    ''' </summary>
    Function Couleurs(ParamArray legende() As Color) As String
        Return Dessin(Function(r) Chiffre(r.Font.Color, legende))
    End Function

    Function Fonds(ParamArray legende() As Color) As String
        Return Dessin(Function(r) Chiffre(r.Shading.BackgroundPatternColor, legende))
    End Function

    Private Function Chiffre(valeur As Word.WdColor, couleurs() As Color) As Char
        If valeur = Word.WdColor.wdColorAutomatic Then Return "."c
        For k = 0 To couleurs.Length - 1
            If valeur = ColorTranslator.ToOle(couleurs(k)) Then Return CChar(CStr(k + 1))
        Next
        Return "?"c
    End Function

    ''' <summary>
    ''' Runs action on the next visible form that trouve accepts, from inside the modal loop of the
    ''' dialog that is open then. When no form is found within five seconds, or action fails, all
    ''' forms are closed, so that the test fails instead of waiting.
    ''' </summary>
    Sub Quand(trouve As Func(Of Form, Boolean), action As Action(Of Form))
        Dim minuterie As New Timer With {.Interval = 50}
        Dim essais = 0
        AddHandler minuterie.Tick,
            Sub()
                Dim forme = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso trouve(f))
                essais += 1
                If forme Is Nothing AndAlso essais < 100 Then Return
                minuterie.Dispose()
                Try
                    If forme Is Nothing Then Throw New TimeoutException("No dialog to answer.")
                    action(forme)
                Catch ex As Exception
                    ' The dialogs close, so that the test goes on and fails.
                    Console.Error.WriteLine(ex)
                    For Each f In Application.OpenForms.Cast(Of Form).ToList()
                        f.Hide()
                    Next
                End Try
            End Sub
        minuterie.Start()
    End Sub

    Sub Quand(Of T As Form)(action As Action(Of T))
        Quand(Function(f) TypeOf f Is T, Sub(f) action(DirectCast(f, T)))
    End Sub

    ''' <summary>
    ''' Answers the next open or save dialog with chemin, as a user types it and confirms.
    ''' </summary>
    Sub RepondreFichier(chemin As String)
        Quand(Function(f) f.GetType().Name = "DialogForm",
              Sub(f)
                  Dim nom = f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                  nom.Text = chemin
                  f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
              End Sub)
    End Sub

    ''' <summary>
    ''' Closes the next colour dialog with Cancel, as a user who changes his mind.
    ''' </summary>
    Sub AnnulerCouleur()
        Quand(Function(f) f.GetType().Name = "DialogForm",
              Sub(f) Controles(Of Button)(f, "").First(Function(b) b.Text = "Cancel").PerformClick())
    End Sub

    ''' <summary>
    ''' Closes the next message box; the function tells whether one was shown.
    ''' </summary>
    Function FermerMessage() As Func(Of Boolean)
        Dim montre = False
        Quand(Function(f) f.GetType().Name = "MessageBoxForm",
              Sub(f)
                  montre = True
                  f.Close()
              End Sub)
        Return Function() montre
    End Function

    ''' <summary>
    ''' The controls of type T inside parent, at any depth, whose name starts with debut.
    ''' </summary>
    Function Controles(Of T As Control)(parent As Control, debut As String) As List(Of T)
        Dim liste = parent.Controls.OfType(Of T).Where(Function(c) c.Name.StartsWith(debut)).ToList()
        For Each enfant As Control In parent.Controls
            liste.AddRange(Controles(Of T)(enfant, debut))
        Next
        Return liste
    End Function

    ''' <summary>
    ''' The floating palette of type T that the last click showed.
    ''' </summary>
    Function Palette(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T).Last(Function(f) f.Visible)
    End Function

    Function FichierTemporaire() As String
        Return IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".dat")
    End Function
End Module

Module Cases
    ''' <summary>
    ''' The sound or group ticks that the selection files hold: CheckBoxA, CheckBoxBR..., without
    ''' the silent letters and the designer's numbered boxes.
    ''' </summary>
    Function CasesDesSons(f As Form) As List(Of CheckBox)
        Return Controles(Of CheckBox)(f, "CheckBox").Where(
            Function(c) c.Name <> "CheckBoxMuette" AndAlso Not Char.IsDigit(c.Name.Last())).ToList()
    End Function

    ''' <summary>
    ''' The colour buttons that the colour files hold; Phoneme2's file leaves out the silent letters.
    ''' </summary>
    Function BoutonsDeCouleur(f As Form, avecMuette As Boolean) As List(Of Button)
        Return Controles(Of Button)(f, "Couleur").Where(Function(b) avecMuette OrElse b.Name <> "CouleurMuette").ToList()
    End Function

    Function Argb(boutons As List(Of Button)) As List(Of Integer)
        Return boutons.Select(Function(b) b.BackColor.ToArgb()).ToList()
    End Function
End Module
