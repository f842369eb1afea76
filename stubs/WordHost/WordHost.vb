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

    Sub New(fichier As String, word As Word.Application, ruban As Office.IRibbonExtensibility)
        Text = "WordSyllabes - " & IO.Path.GetFileName(fichier)
        Size = New Size(900, 600)
        Dim barre As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True}
        Dim ns As XNamespace = "http://schemas.microsoft.com/office/2009/07/customui"
        For Each element In XDocument.Parse(ruban.GetCustomUI("Microsoft.Word.Document")).Descendants(ns + "button")
            Dim id = element.Attribute("id").Value
            Dim action = element.Attribute("onAction").Value
            Dim bouton As New Button With {.Text = element.Attribute("label").Value, .AutoSize = True}
            ' A dialog that ends by Hide leaves the other windows (this one, an open palette) disabled
            ' under Mono: they take clicks again.
            AddHandler bouton.Click, Sub()
                                         CallByName(ruban, action, CallType.Method, New BoutonRuban(id))
                                         For Each fenetre As Form In Application.OpenForms
                                             fenetre.Enabled = True
                                         Next
                                     End Sub
            barre.Controls.Add(bouton)
        Next
        Controls.Add(New Page(word.ActiveDocument, word.Selection))
        Controls.Add(barre)
    End Sub
End Class

''' <summary>
''' The document's page: it draws each character with the colour, shading, bold and underline that
''' the document holds, a paragraph mark as a line break, and the selection over them. The text
''' that the user selects with the mouse is the document's selection.
''' </summary>
Class Page
    Inherits Panel

    Private WithEvents document As Word.Document
    Private ReadOnly selection As Word.Selection
    Private ReadOnly polices As New Dictionary(Of FontStyle, Font)
    Private Shared ReadOnly mesure As New StringFormat(StringFormat.GenericTypographic) With {
        .FormatFlags = StringFormatFlags.MeasureTrailingSpaces}
    Private Const marge As Single = 4
    ' Where the last drawing put each character, then the end of the document.
    Private cases() As RectangleF = {RectangleF.Empty}
    Private ancre As Integer

    Sub New(document As Word.Document, selection As Word.Selection)
        Me.document = document
        Me.selection = selection
        Dock = DockStyle.Fill
        AutoScroll = True
        DoubleBuffered = True
        ResizeRedraw = True
        BackColor = Color.White
        Font = New Font(FontFamily.GenericSansSerif, 16)
    End Sub

    ''' <summary>
    ''' Each change of the document is drawn once the add-in's work is over.
    ''' </summary>
    Private Sub document_Changed() Handles document.Changed
        Invalidate()
    End Sub

    Private Function Police(style As FontStyle) As Font
        If Not polices.ContainsKey(style) Then polices(style) = New Font(Font, style)
        Return polices(style)
    End Function

    ''' <summary>
    ''' Lays the characters out in lines, a word that does not fit going to the next line, and
    ''' draws them.
    ''' </summary>
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim g = e.Graphics
        g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
        Dim texte = document.Range().Text
        Dim hauteur = Font.GetHeight(g), x = marge, y = marge
        ReDim cases(texte.Length)
        For i = 0 To texte.Length - 1
            Dim f = document.Range(i, i + 1)
            Dim p = Police(If(f.Font.Bold, FontStyle.Bold, FontStyle.Regular) Or If(f.Font.Underline, FontStyle.Underline, FontStyle.Regular))
            Dim largeur = If(texte(i) = vbCr, 0, g.MeasureString(texte(i), p, PointF.Empty, mesure).Width)
            If x > marge AndAlso texte(i) <> " "c AndAlso texte(i - 1) = " "c Then
                Dim fin = texte.IndexOfAny({" "c, vbCr(0)}, i)
                If x + g.MeasureString(texte.Substring(i, If(fin < 0, texte.Length, fin) - i), p, PointF.Empty, mesure).Width > ClientSize.Width - marge Then
                    x = marge
                    y += hauteur
                End If
            End If
            cases(i) = New RectangleF(x, y, largeur, hauteur)
            If f.Shading.BackgroundPatternColor <> Word.WdColor.wdColorAutomatic Then
                Using fond As New SolidBrush(ColorTranslator.FromOle(f.Shading.BackgroundPatternColor))
                    g.FillRectangle(fond, cases(i))
                End Using
            End If
            Using encre As New SolidBrush(If(f.Font.Color = Word.WdColor.wdColorAutomatic, Color.Black, ColorTranslator.FromOle(f.Font.Color)))
                g.DrawString(texte(i), p, encre, x, y, mesure)
            End Using
            x += largeur
            If texte(i) = vbCr Then
                x = marge
                y += hauteur
            End If
        Next
        cases(texte.Length) = New RectangleF(x, y, 0, hauteur)
        Using voile As New SolidBrush(Color.FromArgb(90, SystemColors.Highlight))
            For i = selection.Start To selection.End - 1
                g.FillRectangle(voile, cases(i))
            Next
        End Using
        If selection.Start = selection.End Then
            Dim c = cases(selection.Start)
            g.DrawLine(Pens.Black, c.Left, c.Top, c.Left, c.Bottom)
        End If
        If AutoScrollMinSize.Height <> CInt(y + hauteur + marge) Then AutoScrollMinSize = New Size(0, CInt(y + hauteur + marge))
    End Sub

    ''' <summary>
    ''' The position in the document nearest to a point of the page: on the line under the point,
    ''' the character boundary nearest to it.
    ''' </summary>
    Private Function Position(point As Point) As Integer
        Dim x = point.X - AutoScrollPosition.X, y = point.Y - AutoScrollPosition.Y
        Dim ligne = cases.Where(Function(c) c.Bottom > y).Select(Function(c) c.Top).DefaultIfEmpty(cases.Last().Top).First()
        Return Enumerable.Range(0, cases.Length).Where(Function(i) cases(i).Top = ligne).
            OrderBy(Function(i) Math.Abs(cases(i).Left - x)).First()
    End Function

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        ancre = Position(e.Location)
        Selectionner(e.Location)
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then Selectionner(e.Location)
    End Sub

    ''' <summary>
    ''' The document's selection runs from where the mouse went down to where it is.
    ''' </summary>
    Private Sub Selectionner(point As Point)
        Dim autre = Position(point)
        selection.SetRange(Math.Min(ancre, autre), Math.Max(ancre, autre))
        Invalidate()
    End Sub
End Class
