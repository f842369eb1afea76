' Stand-in for Word: it opens a text file as the document, loads the add-in as Word does, shows
' the add-in's ribbon buttons and the document with its formatting. Word cannot run here.
Imports Word = Microsoft.Office.Interop.Word
Imports Office = Microsoft.Office.Core

Module WordHost
    <STAThread>
    Sub Main(args() As String)
        If args.Length <> 1 Then
            Console.Error.WriteLine("usage: WordHost <file.txt>")
            Environment.Exit(2)
        End If
        ' Line breaks become paragraph marks, one character each as in Word.
        Dim texte = IO.File.ReadAllText(args(0)).Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
        Dim word As New Word.Application(texte)
        Dim addIn As New WordSyllabes.ThisAddIn(word)
        addIn.ThisAddIn_Startup()
        System.Windows.Forms.Application.Run(New Fenetre(args(0), word, addIn.CreateRibbonExtensibilityObject()))
    End Sub
End Module

''' <summary>
''' The ribbon button that Word hands to an onAction callback.
''' </summary>
Class BoutonRuban
    Implements Office.IRibbonControl

    Public ReadOnly Property Id As String Implements Office.IRibbonControl.Id

    Sub New(id As String)
        Me.Id = id
    End Sub
End Class

Class Fenetre
    Inherits Form

    Private WithEvents document As Word.Document
    Private ReadOnly selection As Word.Selection
    Private WithEvents page As New RichTextBox With {.Dock = DockStyle.Fill, .HideSelection = False,
        .ReadOnly = True, .BackColor = Color.White, .Font = New Font(FontFamily.GenericSansSerif, 16)}
    Private affichageDemande, affichage As Boolean

    Sub New(fichier As String, word As Word.Application, ruban As Office.IRibbonExtensibility)
        Text = "WordSyllabes - " & IO.Path.GetFileName(fichier)
        Size = New Size(900, 600)
        document = word.ActiveDocument
        selection = word.Selection
        Dim barre As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        Dim ns As XNamespace = "http://schemas.microsoft.com/office/2009/07/customui"
        For Each element In XDocument.Parse(ruban.GetCustomUI("Microsoft.Word.Document")).Descendants(ns + "button")
            Dim id = element.Attribute("id").Value
            Dim action = element.Attribute("onAction").Value
            Dim bouton As New Button With {.Text = element.Attribute("label").Value, .AutoSize = True}
            ' A dialog that ends by Hide leaves this window disabled under Mono: it takes clicks again.
            AddHandler bouton.Click, Sub()
                                         CallByName(ruban, action, CallType.Method, New BoutonRuban(id))
                                         Enabled = True
                                     End Sub
            barre.Controls.Add(bouton)
        Next
        Controls.Add(page)
        Controls.Add(barre)
        page.Text = document.Range().Text.Replace(vbCr, vbLf)
        Afficher()
    End Sub

    ''' <summary>
    ''' Each change of the document asks for one redraw, done once the add-in's work is over.
    ''' </summary>
    Private Sub document_Changed() Handles document.Changed
        If affichageDemande Then Return
        affichageDemande = True
        BeginInvoke(New MethodInvoker(AddressOf Afficher))
    End Sub

    ''' <summary>
    ''' Shows each run of characters with the colour, shading, bold and underline that the
    ''' document holds, then the document's selection.
    ''' </summary>
    Private Sub Afficher()
        affichageDemande = False
        affichage = True
        Dim longueur = page.TextLength
        Dim debut = 0
        For i = 1 To longueur
            If i = longueur OrElse Not MemeFormat(debut, i) Then
                Dim f = document.Range(debut, debut + 1)
                page.Select(debut, i - debut)
                page.SelectionColor = EnCouleur(f.Font.Color, Color.Black)
                page.SelectionBackColor = EnCouleur(f.Shading.BackgroundPatternColor, Color.White)
                page.SelectionFont = New Font(page.Font, If(f.Font.Bold, FontStyle.Bold, FontStyle.Regular) Or
                                              If(f.Font.Underline, FontStyle.Underline, FontStyle.Regular))
                debut = i
            End If
        Next
        page.Select(selection.Start, selection.End - selection.Start)
        affichage = False
    End Sub

    Private Function MemeFormat(a As Integer, b As Integer) As Boolean
        Dim fa = document.Range(a, a + 1), fb = document.Range(b, b + 1)
        Return fa.Font.Color = fb.Font.Color AndAlso fa.Font.Bold = fb.Font.Bold AndAlso
            fa.Font.Underline = fb.Font.Underline AndAlso fa.Shading.BackgroundPatternColor = fb.Shading.BackgroundPatternColor
    End Function

    Private Shared Function EnCouleur(couleur As Word.WdColor, automatique As Color) As Color
        If couleur = Word.WdColor.wdColorAutomatic Then Return automatique
        Return ColorTranslator.FromOle(couleur)
    End Function

    ''' <summary>
    ''' The text that the user selects is the document's selection.
    ''' </summary>
    Private Sub page_SelectionChanged(sender As Object, e As EventArgs) Handles page.SelectionChanged
        If Not affichage Then selection.SetRange(page.SelectionStart, page.SelectionStart + page.SelectionLength)
    End Sub
End Class
