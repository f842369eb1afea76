' Colours letters in the active Word document by matching patterns against a captured text and
' formatting each hit. pretraitementLettres must run first, because it fills the shared texte and
' depart fields that the traiter routines read. Each traiter routine walks the regex matches
' case-insensitively and passes every match index to colorierL. colorierL shifts that index by
' depart into a one-character document range. The formatting applied there depends on the
' PhonemeGras, PhonemeSouligne and PhonemeCoul flags.
Imports Word = Microsoft.Office.Interop.Word

Module ColorierLettres

    ''' <summary>
    ''' Module-level state shared between calls: texte and depart are set by pretraitementLettres
    ''' and read by every later colouring pass.
    ''' </summary>
    Dim texte As String
    Dim m As System.Text.RegularExpressions.Match
    Dim expression As String
    Dim i As Integer
    Dim depart As Integer
    '******************************************************
    'FUNCTION pretraitementLettres
    '	  - Recuperer une selection
    '******************************************************
    Public Sub pretraitementLettres()
        Dim sel As Word.Selection
        sel = Globals.ThisAddIn.Application.Selection
        'Traitement si balise
        If sel.Text.Length > 1 Then
            texte = sel.Text
            depart = sel.Start
        Else
            'sinon document entier
            texte = Globals.ThisAddIn.Application.ActiveDocument.Range().Text
            depart = 0
        End If
    End Sub

    '******************************************************
    'FUNCTION ColorierVoyelles
    '	  - Recuperer une selection
    '    - Colorier les Voyelles
    '******************************************************
    Public Sub traiterVoyelle(couleur As System.Drawing.Color)
        expression = "a|à|â|e|i|ï|o|ô|u|ù|û|é|è|ê|ë|y"
        ' IgnoreCase lets uppercase forms such as A or É match the lowercase pattern too.
        m = System.Text.RegularExpressions.Regex.Match(texte, expression, System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        While m.Success
            'coloriration de chaque voyelle
            colorierL(m.Index, 1, couleur)
            m = m.NextMatch()
        End While

    End Sub

    '******************************************************
    'FUNCTION ColorierConsonnes
    '	  - Recuperer une selection
    '    - Colorier les Consonnes
    '******************************************************
    Public Sub traiterConsonnes(couleur As System.Drawing.Color)
        expression = "b|c|ç|d|f|g|h|j|k|l|m|n|p|q|r|s|t|v|w|x|z"
        m = System.Text.RegularExpressions.Regex.Match(texte, expression, System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        While m.Success
            'coloriration de chaque consonne
            colorierL(m.Index, 1, couleur)
            m = m.NextMatch()
        End While
    End Sub


    '******************************************************
    'FUNCTION
    '    - Colorier les lettres
    '******************************************************
    Public Sub traiterLettres(expression As String, couleur As System.Drawing.Color)
        m = System.Text.RegularExpressions.Regex.Match(texte, expression, System.Text.RegularExpressions.RegexOptions.IgnoreCase)

        While m.Success
            'coloriration de chaque lettre
            colorierL(m.Index, 1, couleur)
            m = m.NextMatch()
        End While
    End Sub

    ' colorier phoneme
    Public Sub colorierL(debut As Integer, tailleson As Integer, couleur As System.Drawing.Color)
        Dim cOLE As Integer
        Dim doc As Word.Document
        Dim r As Word.Range

        cOLE = System.Drawing.ColorTranslator.ToOle(couleur)

        doc = Globals.ThisAddIn.Application.ActiveDocument
        ' Match indices are relative to texte, so depart converts them to document positions:
        ' index 3 in a selection starting at 10 gives the range 13 to 14.
        r = doc.Range(debut + depart, debut + depart + tailleson)
        ' Together these branches set bold whenever PhonemeGras is true and underline whenever
        ' PhonemeSouligne is true, while colour is applied separately.
        If PhonemeGras And Not PhonemeSouligne Then
            r.Font.Bold = True
        End If
        If PhonemeSouligne And Not PhonemeGras Then
            r.Font.Underline = True
        End If
        If PhonemeSouligne And PhonemeGras Then
            r.Font.Bold = True
            r.Font.Underline = True
        End If
        If PhonemeCoul Then
            r.Font.Color = cOLE
        End If

        r = Nothing
    End Sub
End Module
