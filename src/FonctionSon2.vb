' Colours two-letter consonant clusters such as br, cl or tr in the Word selection, or in the
' whole document when the selection holds at most one character. preTraitementSon2 must run first:
' it stores the lowercased text, its document offset in depart, the word array mots and each
' word's offset in placeMots. Each traitement routine then scans every word with a regex and
' passes colorier a document position (match index plus word offset plus depart) and a length of
' two. traitementMuetteSon2 forwards the same depart to traitementMuette.
Imports Microsoft.Office.Interop.Word
Imports System.Text.RegularExpressions

Module FonctionSon2
    ''' <summary>
    ''' Working copy of the analysed text; every offset stored in placeMots indexes into this
    ''' string.
    ''' </summary>
    Dim texte As String
    ''' <summary>
    ''' Document position of the first character of texte, added to every local offset before
    ''' colouring; 0 when the whole document is used.
    ''' </summary>
    Dim depart As Integer
    ''' <summary>
    ''' m is shared by all the traitement routines and overwritten by each call.
    ''' </summary>
    Dim m, m2 As Match
    ''' <summary>
    ''' The two vowel lists are identical except that only the first includes y.
    ''' </summary>
    Dim liste_voyelles = New List(Of String) From {
        "a", "à", "â",
        "e", "é", "è", "ê", "ë",
        "i", "î", "ï",
        "o", "ô", "ö",
        "u", "ù", "û", "ü",
        "y"
    }
    Dim liste_voyelles2 = New List(Of String) From {
        "a", "à", "â",
        "e", "é", "è", "ê", "ë",
        "i", "î", "ï",
        "o", "ô", "ö",
        "u", "ù", "û", "ü"
    }

    Public Sub preTraitementSon2()
        Dim sReducedSplitter() As String = {" ", ".", "?", ",", ":", "!", "-", "'", "’"}
        Dim i, ptMot, iLenMots As Integer
        Dim oSelection As Selection

        oSelection = Globals.ThisAddIn.Application.Selection
        ' A selection of zero or one character falls back to the whole document.
        If oSelection.Text.Length > 1 Then
            ' enregistre la zone sélectionnée
            texte = oSelection.Text
            depart = oSelection.Start
        Else
            ' si rien n'est sélectionné, enregistre le document
            texte = Globals.ThisAddIn.Application.ActiveDocument.Range().Text
            depart = 0
        End If
        ' remplace les sauts de ligne par ,
        texte = texte.ToLower
        ' Each replacement swaps one character for one, so these steps keep the text length and
        ' the word positions found below still line up with offsets counted from depart.
        texte = texte.Replace(Chr(133), ",")
        texte = texte.Replace(Chr(160), ",")
        texte = texte.Replace(vbCr, ",").Replace(vbLf, ",")
        ' conversion du texte en tableau de mots
        mots = texte.Split(sReducedSplitter, StringSplitOptions.RemoveEmptyEntries)
        ' placeMots gets mots.Length + 1 slots, one more than there are words.
        ReDim placeMots(mots.Length)

        ' trouve la place où chaque mot commence
        iLenMots = 0
        For i = 0 To UBound(mots)
            ' Searching from the end of the previous word stops a repeated word from matching its
            ' earlier occurrence; in "le chat, le chien" the second "le" is found at 9, not 0.
            ptMot = texte.IndexOf(mots(i), iLenMots)
            If ptMot <> -1 Then
                placeMots(i) = ptMot
            End If
            iLenMots = ptMot + Len(mots(i))
        Next

    End Sub

    Public Sub traitementBR(couleur As System.Drawing.Color)
        Dim i As Integer
        ' Split with RemoveEmptyEntries can return an empty array, for which UBound gives -1 and
        ' the loop does not run.
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "br", RegexOptions.IgnoreCase)
            While m.Success
                ' Matches are found left to right without overlap; for "arbre" at placeMots 10
                ' with depart 100, "br" at index 2 gives colorier(112, 2, couleur).
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    ''' <summary>
    ''' Same per-word scan as traitementBR, for the pair cr.
    ''' </summary>
    Public Sub traitementCR(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "cr", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementDR(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "dr", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementFR(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "fr", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementGR(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "gr", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementPR(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "pr", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementTR(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "tr", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementVR(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "vr", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    ''' <summary>
    ''' The l clusters from here on use the same per-word scan and position sum as the r clusters
    ''' above.
    ''' </summary>
    Public Sub traitementBL(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "bl", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementCL(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "cl", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementFL(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "fl", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementGL(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "gl", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementPL(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "pl", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub
    Public Sub traitementTL(couleur As System.Drawing.Color)
        Dim i As Integer
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "tl", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub

    ''' <summary>
    ''' Relies on the depart saved by preTraitementSon2, so it must be called after that routine.
    ''' </summary>
    Public Sub traitementMuetteSon2(couleur As System.Drawing.Color)
        traitementMuette(couleur, depart)
    End Sub
End Module
