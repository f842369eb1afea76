''' <summary>
''' Settings shared by the dialogs, the palettes and the colouring modules.
''' </summary>
Module VariablesGlobales
    ''' <summary>
    ''' The two syllable colours and the silent-letter colour, read from the saved preferences at
    ''' start.
    ''' </summary>
    Public Syllabe1Defaut, Syllabe2Defaut, MuettesDefaut As Color
    ''' <summary>
    ''' Syllables shown bold and underlined instead of in colours.
    ''' </summary>
    Public SyllabeGras As Boolean

    ''' <summary>
    ''' Bold, underline, and font colour (True) or shading (False), set by a dialog before
    ''' colorier and colorierL read them.
    ''' </summary>
    Public PhonemeGras, PhonemeSouligne, PhonemeCoul As Boolean

    Public Structure EntreePalette
        Public nom As String
        Public couleur As Color
    End Structure

    ''' <summary>
    ''' The sounds (Phoneme) and the consonant groups (Phoneme2) of the last run, read by
    ''' PaletteSon2.
    ''' </summary>
    Public DefPaletteSon1(9), DefPaletteSon2(9) As EntreePalette

    ''' <summary>
    ''' The last colour file and selection file chosen in Phoneme (1) and Phoneme2 (2).
    ''' </summary>
    Public SauvegardeSon1 As String = ""
    Public SauvegardeSelection1 As String = ""
    Public SauvegardeSon2 As String = ""
    Public SauvegardeSelection2 As String = ""
End Module
