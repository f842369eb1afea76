' Stand-in for Word's object model (Microsoft.Office.Interop.Word): Word is the host program and
' cannot run here. It holds the document's text and, for each character, its colour, bold,
' underline and shading. A line break is one character, like Word's paragraph mark (vbCr).
Namespace Microsoft.Office.Interop.Word

    Public Enum WdColor
        wdColorAutomatic = -16777216
        wdColorBlack = 0
        wdColorWhite = 16777215
    End Enum

    Public Enum WdCollapseDirection
        wdCollapseEnd = 0
    End Enum

    Public Class Application
        Public ReadOnly Property ActiveDocument As Document
        Public ReadOnly Property Selection As Selection

        ''' <summary>
        ''' Opens texte as the active document, with an empty selection at its start.
        ''' </summary>
        Public Sub New(texte As String)
            ActiveDocument = New Document(Me, texte)
            Selection = New Selection(ActiveDocument)
        End Sub
    End Class

    Public Class Document
        Friend ReadOnly Application As Application
        Friend ReadOnly Texte As String
        Friend ReadOnly Formats() As FormatCaractere

        ''' <summary>
        ''' Raised after the formatting of any character has changed, so that the host shows it.
        ''' </summary>
        Public Event Changed()

        Friend Sub New(application As Application, texte As String)
            Me.Application = application
            Me.Texte = texte
            ReDim Formats(texte.Length)
            For i = 0 To texte.Length
                Formats(i).Reset()
            Next
        End Sub

        ''' <summary>
        ''' Range() is the whole document; Range(Start, End) ends before End. Positions are kept
        ''' inside the document.
        ''' </summary>
        Public Function Range(Optional Start As Integer = 0, Optional [End] As Integer = -1) As Range
            If [End] < 0 Then [End] = Texte.Length
            Return New Range(Me, Start, [End])
        End Function

        Friend Function Borne(position As Integer) As Integer
            Return Math.Max(0, Math.Min(position, Texte.Length))
        End Function

        Friend Sub Modifie()
            RaiseEvent Changed()
        End Sub
    End Class

    Friend Structure FormatCaractere
        Public Couleur As WdColor
        Public Gras As Boolean
        Public Souligne As Boolean
        Public Fond As WdColor

        Public Sub Reset()
            Couleur = WdColor.wdColorAutomatic
            Gras = False
            Souligne = False
            Fond = WdColor.wdColorAutomatic
        End Sub
    End Structure

    Public Class Range
        Friend ReadOnly Document As Document
        Private debut, fin As Integer

        Friend Sub New(document As Document, start As Integer, [end] As Integer)
            Me.Document = document
            SetRange(start, [end])
        End Sub

        Public ReadOnly Property Start As Integer
            Get
                Return debut
            End Get
        End Property

        Public ReadOnly Property [End] As Integer
            Get
                Return fin
            End Get
        End Property

        Public Sub SetRange(Start As Integer, [End] As Integer)
            debut = Document.Borne(Start)
            fin = Math.Max(debut, Document.Borne([End]))
        End Sub

        Public ReadOnly Property Text As String
            Get
                Return Document.Texte.Substring(debut, fin - debut)
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Public ReadOnly Property Shading As Shading
            Get
                Return New Shading(Me)
            End Get
        End Property

        ''' <summary>
        ''' The application's Selection then covers this range.
        ''' </summary>
        Public Sub [Select]()
            Document.Application.Selection.SetRange(debut, fin)
        End Sub

        ''' <summary>
        ''' Changes the format of every character of the range, then tells the document.
        ''' </summary>
        Friend Sub Appliquer(action As FormatAction)
            For i = debut To fin - 1
                action(Document.Formats(i))
            Next
            Document.Modifie()
        End Sub

        ''' <summary>
        ''' A read gives the format of the range's first character.
        ''' </summary>
        Friend ReadOnly Property Premier As FormatCaractere
            Get
                Return Document.Formats(debut)
            End Get
        End Property
    End Class

    Friend Delegate Sub FormatAction(ByRef format As FormatCaractere)

    ''' <summary>
    ''' Covers the text that the user selected; an empty selection has Text "".
    ''' </summary>
    Public Class Selection
        Inherits Range

        Friend Sub New(document As Document)
            MyBase.New(document, 0, 0)
        End Sub

        Public Sub Collapse(Direction As WdCollapseDirection)
            SetRange([End], [End])
        End Sub
    End Class

    Public Class Font
        Private ReadOnly plage As Range

        Friend Sub New(plage As Range)
            Me.plage = plage
        End Sub

        Public Property Color As WdColor
            Get
                Return plage.Premier.Couleur
            End Get
            Set(value As WdColor)
                plage.Appliquer(Sub(ByRef f As FormatCaractere) f.Couleur = value)
            End Set
        End Property

        Public Property Bold As Boolean
            Get
                Return plage.Premier.Gras
            End Get
            Set(value As Boolean)
                plage.Appliquer(Sub(ByRef f As FormatCaractere) f.Gras = value)
            End Set
        End Property

        Public Property Underline As Boolean
            Get
                Return plage.Premier.Souligne
            End Get
            Set(value As Boolean)
                plage.Appliquer(Sub(ByRef f As FormatCaractere) f.Souligne = value)
            End Set
        End Property

        ''' <summary>
        ''' Back to plain text: automatic colour, no bold, no underline, no shading.
        ''' </summary>
        Public Sub Reset()
            plage.Appliquer(Sub(ByRef f As FormatCaractere) f.Reset())
        End Sub
    End Class

    Public Class Shading
        Private ReadOnly plage As Range

        Friend Sub New(plage As Range)
            Me.plage = plage
        End Sub

        Public Property BackgroundPatternColor As WdColor
            Get
                Return plage.Premier.Fond
            End Get
            Set(value As WdColor)
                plage.Appliquer(Sub(ByRef f As FormatCaractere) f.Fond = value)
            End Set
        End Property
    End Class

End Namespace
