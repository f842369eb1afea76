' Colours groups of letters inside French words in the active Word document, one sound per
' routine. preTraitementSon1 splits the selection, or the whole document when no more than one
' character is selected, into lowercase words, and records where each word starts. Each traitement
' routine then scans every word with regular expressions and word lists and turns each hit into an
' absolute position: match index plus placeMots(i) plus depart. The module fields texte, depart, m
' and m2 are shared with the word array mots and the offset array placeMots, so preTraitementSon1
' must run before any traitement routine and again whenever the text or selection changes.
' colorier applies bold, underline and either font or background colour according to global flags,
' while colorierMuette and colorierMuetteG only set font colour or underline.
Imports System.Text.RegularExpressions
Imports Word = Microsoft.Office.Interop.Word

Module FonctionSon

    ''' <summary>
    ''' Lowercased copy of the processed text with separators normalised; it is only used to split
    ''' and locate words and is never written back to the document.
    ''' </summary>
    Dim texte As String
    ''' <summary>
    ''' Current match shared by every routine; each routine overwrites it, so its value carries no
    ''' meaning between calls.
    ''' </summary>
    Dim m As Match
    ''' <summary>
    ''' Secondary match used for exclusion tests (whole-word or substring checks) while m is still
    ''' iterating over the main pattern.
    ''' </summary>
    Dim m2 As Match
    ''' <summary>
    ''' Document position where texte begins: the selection's Start, or 0 when the whole document is
    ''' used. Adding it turns a position inside texte into a Range position.
    ''' </summary>
    Dim depart As Integer

#Region "Variables"
    ''' <summary>
    ''' One-letter vowel strings, y included, compared with a single letter pulled out by Mid after
    ''' an m or n, to tell whether that consonant starts a new syllable (a vowel follows) rather
    ''' than closing a nasal group.
    ''' </summary>
    Dim liste_voyelles = New List(Of String) From {"a", "à", "â", "e", "é", "è", "ê", "ë", "i", "î", "ï", "o", "ô", "ö", "u", "ù", "û", "ü", "y"}
    ' y sons séparés

    Dim liste_voyelles2 = New List(Of String) From {"a", "à", "â", "e", "é", "è", "ê", "ë", "i", "î", "ï", "o", "ô", "ö", "u", "ù", "û", "ü"}
    ' y sons fusionnés

    Dim list_oi1 = New List(Of String) From {"adéquat", "adéquats", "adéquate", "adéquates", "adéquation", "adéquations", "adéquatement", "aquaculture", "aquaculteur", "aquaculteurs",
                                  "aquacultrice", "aquacultrices", "aquarelle", "aquarelles", "aquarelliste", "aquarellistes", "aquarium", "aquariums",
                                  "aquatique", "aquatiques", "desquamation", "desquamations", "équateur", "équatorial", "équatoriaux", "équatoriale", "équatoriales", "équation", "équations",
                                  "inadéquat", "inadéquats", "inadéquate", "inadéquates", "inadéquation", "inadéquations", "péréquation", "péréquations", "quadragénaire", "quadragénaires",
                                  "quadrature", "quadratures", "quatuor", "quatuors", "squat", "squats", "squash", "subaquatique", "subaquatiques", "subéquatorial", "subéquatorials", "subéquatoriale", "subéquatoriales"}
    ''' <summary>
    ''' Words in which traitementOi colours the first oua as a three-letter group, e.g. letters 1-3
    ''' of douane.
    ''' </summary>
    Dim list_oi2 = New List(Of String) From {"bivouac", "bivouacs", "couac", "couacs", "couard", "couards", "couarde", "couardes", "couardise",
                                  "dédouanement", "douane", "douanes", "douanier", "douaniers", "douanière", "douanières", "escouade", "escouades",
                                  "gouaille", "gouallante", "gouape", "gouapes", "gouache", "gouaches", "ouailles", "ouate", "pouah", "touareg", "touaregs", "zouave", "zouaves"}
    ''' <summary>
    ''' Words in which traitementOi colours the first oe or oê as two letters; traitementA
    ''' separately colours letter 2 of words containing moell or poêl.
    ''' </summary>
    Dim list_oi3 = New List(Of String) From {"moelle", "moelleux", "moelleuse", "moellon", "moellons", "poêle"}
    ''' <summary>
    ''' Words in which traitementOi colours the oue group, three letters, e.g. letters 1-3 of
    ''' couenne.
    ''' </summary>
    Dim list_oi4 = New List(Of String) From {"couenne", "couennes"}
    ''' <summary>
    ''' Words in which traitementOi colours only the first letter.
    ''' </summary>
    Dim list_oi5 = New List(Of String) From {"waters", "watomi"}

    ''' <summary>
    ''' Words whose final l is marked by traitementMuette; the pattern l\b|ls\b places the mark on
    ''' the l in both singular and plural, e.g. letter 4 of fusil and of fusils.
    ''' </summary>
    Dim list_il = New List(Of String) From {"fusil", "fusils", "gentil", "gentils", "sourcil", "sourcils", "cul", "culs"}
    ''' <summary>
    ''' Words whose final c is marked by traitementMuette when the word reaches that test.
    ''' </summary>
    Dim list_c = New List(Of String) From {"ajonc", "jonc", "banc", "blanc", "clerc", "accroc", "croc", "escroc", "flanc", "porc", "tabac", "estomac",
                                            "ajoncs", "joncs", "bancs", "blancs", "clercs", "accrocs", "crocs", "escrocs", "flancs", "porcs", "tabacs", "estomacs"}

    ''' <summary>
    ''' Words that, when they come right after tous, make traitementMuette mark its s and make
    ''' traitementS leave it uncoloured; with any other next word, or none, the reverse holds.
    ''' </summary>
    Dim list_tous = New List(Of String) From {"les", "mes", "tes", "ses", "nos", "vos", "leurs"}
    ''' <summary>
    ''' Words for which traitementAn colours the three letters after the first one, e.g. aon at 1-3
    ''' of paon.
    ''' </summary>
    Dim list_aon = New List(Of String) From {"faon", "faons", "paon", "paons", "taon", "taons"}
    ''' <summary>
    ''' Words ending in er whose r is sounded: traitementEz skips them, traitementAi colours their e
    ''' (Length - 2) and traitementR colours their final r.
    ''' </summary>
    Dim list_er = New List(Of String) From {"amer", "bookmaker", "cancer", "carter", "cathéter", "cher", "cocker", "cuiller", "cutter", "docker",
                                            "enfer", "fer", "fier", "gangster", "geyser", "hier", "hiver", "hyper", "inter", "joker", "kaiser",
                                            "kascher", "leader", "mer", "outremer", "pater", "starter", "super", "ver", "water"}
    ''' <summary>
    ''' Plural forms for which traitementAi colours the e at Length - 3, e.g. letter 3 of hivers.
    ''' </summary>
    Dim list_ers = New List(Of String) From {"amers", "bookmakers", "cancers", "carters", "cathéters", "chers", "cockers", "cuillers", "cutters", "dockers",
                                            "enfers", "fers", "fiers", "gangsters", "geysers", "hivers", "jokers", "kaschers", "leaders", "mers", "paters", "vers"}
    ''' <summary>
    ''' Words ending in ent where the ent is not a verb ending: traitementAn colours their en and
    ''' traitementMuette marks only the final t.
    ''' </summary>
    Dim liste_ent = New List(Of String) From {"accent", "accident", "adhérent", "adjacent", "adolescent", "afférent", "affluent", "agent", "antécedent", "apparent",
                                "arborescent", "ardent", "argent", "arpent", "astringent", "auvent", "avent", "cent", "chiendent", "client",
                                "coefficient", "cohérent", "comment", "compétent", "concupiscent", "concurrent", "confident", "confluent", "conséquent", "content",
                                "contingent", "continent", "contrevent", "convalescent", "convergent", "corpulent", "couvent", "décadent", "décent", "dent",
                                "déliquescent", "détergent", "déponent", "dissident", "divergent", "dolent", "effervescent", "éloquent", "engoulevent", "entregent",
                                "équivalent", "escient", "évanescent", "évent", "évident", "excédent", "excellent", "excipient", "féculent", "ferment",
                                "fervent", "fluorescent", "fréquent", "grignotement", "impatient", "impenitent", "impotent", "imprudent", "incandescent", "incident",
                                "incohérent", "incompétent", "inconséquent", "inconvénient", "indigent", "indolent", "indulgent", "ingrédient", "inhérent", "innocent",
                                "insolent", "intelligent", "intermittent", "jacent", "gradient", "gent", "latent", "lent", "luminescent", "lorient",
                                "munificent", "négligent", "occident", "omnipotent", "omniprésent", "onguent", "opalécent", "opulent", "orient", "paravent",
                                "pénitent", "phosphorescent", "polyvalent", "pourcent", "précédent", "présent", "président", "prudent", "pulvérulent", "purulent",
                                "quotient", "récent", "récipient", "référent", "relent", "régent", "répent", "résident", "réticent", "sanguinolent",
                                "sent", "sergent", "serpent", "souvent", "succulent", "talent", "torrent", "trident", "truculent",
                                "turbulent", "turgescent", "urgent", "vent", "ventripotent", "vincent", "violent", "virulent"}
    ''' <summary>
    ''' Infinitives ending in mer. A word ending in ment whose last two letters are replaced by r
    ''' gives a candidate; a hit marks the word as a verb form such as aiment (aimer), a miss as a
    ''' word like rapidement.
    ''' </summary>
    Dim liste_mer = New List(Of String) From {"abimer", "abimer", "acclamer", "accoutumer", "affamer", "affirmer", "aimer", "alarmer", "allumer",
        "amalgamer", "animer", "approximer", "armer", "arrimer", "assommer", "assumer", "blasphemer", "blamer", "bramer", "brimer", "calmer",
        "camer", "carmer", "charmer", "chloroformer", "chomer", "clamer", "comprimer", "confirmer", "conformer", "consommer", "consumer",
        "costumer", "cramer", "crêmer", "damer", "décimer", "déclamer", "décomprimer", "déformer", "dégommer", "dénommer", "déplumer", "déprimer",
        "déprogrammer", "désaccoutumer", "désarmer", "désenfumer", "désaccoutumer", "désarmer", "désinformer", "desquamer", "diffamer", "diplomer",
        "écremer", "écumer", "élimer", "embaumer", "embrumer", "empaumer", "emplumer", "enfermer", "enflammer", "enfumer", "enrhumer", "entamer",
        "enthousiasmer", "entraimer", "envenimer", "escrimer", "essaimer", "estimer", "étamer", "exclamer", "exhumer", "exprimer", "fantasmer",
        "fermer", "filmer", "flemmer", "former", "frimer", "fumer", "gendarmer", "gemmer", "germer", "gommer", "grammer", "grimer", "groumer", "humer",
        "imprimer", "infirmer", "informer", "inhumer", "intimer", "lamer", "légitimer", "limer", "mésestimer", "millesimer", "microfilmer", "mimer",
        "nommer", "opprimer", "palmer", "pamer", "parfumer", "parsemer", "paumer", "périmer", "plumer", "pommer", "préformer", "prénommer", "présumer",
        "primer", "proclamer", "programmer", "rallumer", "ramer", "ranimer", "refermer", "réformer", "refumer", "remplumer",
        "renfermer", "renommer", "rentamer", "renvenimer", "reprogrammer", "ressemer", "retransformer", "réaccoutumer", "réaffirmer",
        "réanimer", "réarmer", "réassumer", "réclamer", "rédimer", "réimprimer", "réprimer", "résumer", "rétamer", "rimer", "rythmer",
        "semer", "slalomer", "sommer", "sublimer", "supprimer", "surestimer", "surnommer", "tramer", "transformer", "transhumer", "trimer", "zoomer"}

    ''' <summary>
    ''' Words whose ch is coloured by traitementK; a final s is removed from the word before the
    ''' lookup, so plurals also match.
    ''' </summary>
    Dim liste_chK = New List(Of String) From {"achilée", "anachorète", "archange", "archéen", "archétype", "archéologue", "archéologie",
                                                    "bronchopneumonie", "chœur", "choeur", "choriste", "choru", "chorégraphique", "chorégraphie",
                                                    "chorégraphe", "chorale", "chrome", "chromer", "chronologie", "chorée", "écho", "manichéen", "orchidée", "orchestre"}
    ''' <summary>
    ''' Words whose final s is sounded: traitementMuette stops before its final-s rules and
    ''' traitementS colours the s.
    ''' </summary>
    Dim liste_Sfinal = New List(Of String) From {"Zeus", "virus", "vénus", "versus", "utérus", "us", "typhus", "tumulus", "trolleybus", "terminus",
        "sus", "stratus", "sinus", "sanctus", "Romulus", "rictus", "Rémus", "rébus", "rasibus", "radius", "quitus", "prunus", "plexus", "phallus", "papyrus", "oasis", "opus", "omnibus",
        "olibrius", "mucus", "motus", "mordicus", "modus", "minus", "microbus", "médius", "malus", "lupus", "lotus", "lapsus", "humus", "hiatus", "gus",
        "gibus", "Fréjus", "foetus", "eucalyptus", "diplodocus", "détritus", "cursus", "cumulus", "cubitus", "crocus", "cosinus", "corpus", "consensus",
        "chorus", "campus", "cactus", "bus", "burnous", "bonus", "blocus", "blockhaus", "bibliobus", "autobus", "argus", "anus", "angélus", "airbus", "ours",
        "mas", "hélas", "Arras", "vasistas", "bis", "ibis", "jadis", "lys", "pastis", "cassis", "maïs", "myosotis", "oasis", "tennis", "volubilis",
        "os", "cosmos", "rhinocéros", "albatros", "cacatoès", "aloès", "couscous", "miss", "express"}
    ''' <summary>
    ''' Words whose final g is sounded: traitementG colours it, traitementMuette leaves it unmarked
    ''' and, for a plural in gs, marks only the s.
    ''' </summary>
    Dim liste_Gfinal = New List(Of String) From {"zig", "zigzag", "touareg", "pong", "mustang", "iceberg", "Hongkong", "Gutengerg", "grog", "goulag", "gang", "gag",
                                                "antigang"}

    ''' <summary>
    ''' Words whose final t is sounded: traitementT colours it, traitementMuette leaves it unmarked
    ''' and, for a plural in ts, marks only the s.
    ''' </summary>
    Dim liste_Tfinal = New List(Of String) From {"accessit", "affidavit", "août", "audit", "azimut", "brut", "but", "cajeput", "chut", "coït", "déficit", "diktat",
                                        "dot", "exit", "exact", "granit", "huit", "inuit", "magnificat", "mazout", "net", "occiput", "prétérit", "prurit",
                                        "rut", "satisfecit", "scorbut", "transat", "ut", "vingt", "volt", "yaourt", "zut", "foot"}

    ''' <summary>
    ''' Words ending in ct: traitementK and traitementT skip them, and traitementMuette marks their
    ''' c.
    ''' </summary>
    Dim liste_ECTfinal = New List(Of String) From {"suspect", "respect", "prospect", "non-respect", "irrespect", "aspect"}

#End Region

    'traitement qui prépare le sélection de texte pour pouvoir
    'utiliser les regEx
    Sub preTraitementSon1()
        ' Apostrophes and hyphens split elisions and compounds, so l'arbre gives l and arbre and
        ' aujourd'hui gives aujourd and hui; each part is then treated as its own word.
        Dim delim() As String = {" ", ".", "?", ",", ":", "!", "-", "'", "’"}
        Dim ddebut, nb, i As Integer
        Dim sRangeText As Word.Selection

        ' The current Word selection decides the range to process.
        sRangeText = Globals.ThisAddIn.Application.Selection
        ' A selection of more than one character is processed from its Start; a single character
        ' or an empty insertion point falls back to the whole document, which starts at position
        ' 0.
        If sRangeText.Text.Length > 1 Then
            texte = sRangeText.Text
            depart = sRangeText.Start
        Else
            texte = Globals.ThisAddIn.Application.ActiveDocument.Range.Text
            depart = 0
        End If

        ' ToLower keeps each character in place, so positions in texte still line up with the
        ' document; the exact comparisons and word lists below are written in lowercase.
        texte = texte.ToLower

        ' Each replacement swaps one character for one comma, so no position moves, while the
        ' replaced characters now split words like the other delimiters.
        texte = texte.Replace(Chr(133), ",")
        texte = texte.Replace(Chr(160), ",")
        texte = texte.Replace(vbCr, ",")
        texte = texte.Replace(vbLf, ",")
        ' RemoveEmptyEntries drops the empty strings produced by runs of separators such as ", "
        ' so mots holds only non-empty words.
        mots = texte.Split(delim, StringSplitOptions.RemoveEmptyEntries)
        ' placeMots has one slot more than mots; only indices 0 to UBound(mots) are filled and
        ' read by the traitement routines.
        ReDim placeMots(mots.Length)

        'le texte est découpé en un tableau de mots
        'ensuite on identifie la place de begin des mots dans le texte
        ddebut = 0
        ' Each word's start is found by scanning forward through texte, word by word, in order.
        For i = 0 To UBound(mots)
            ' Searching from the end of the previous word ties each word to its own occurrence: in
            ' "le chat et le chien" the second le is found at 11, not 0, and a short word like a
            ' cannot match inside an earlier chat.
            nb = texte.IndexOf(mots(i), ddebut)
            ' If IndexOf returned -1 the slot would keep its default 0.
            If nb <> -1 Then
                placeMots(i) = nb
            End If
            ' The next search begins right after this word.
            ddebut = nb + Len(mots(i))
        Next

    End Sub

    ''' <summary>
    ''' Colours two-letter an, am, em and en groups. Several patterns cover different contexts, and
    ''' later ones may recolour letters an earlier one already set. The last block handles a
    ''' word-final en or ent: endings éen, ien, ïen and yen are left alone, a final en is coloured,
    ''' and a final ent is coloured only for words in liste_ent or -ment words whose infinitive form
    ''' is not in liste_mer.
    ''' </summary>
    Sub traitementAn(ByVal couleur As System.Drawing.Color)
        Dim mot As String

        ' Matches "an" not before a vowel or n, "am"/"em" before b or p, and "emm" at the start of a
        ' word or after its first r.
        ' Every match gets two letters from its start, so "emm" colours only "em".
        Dim REGEX1 As String = "\ban\b|an\b|an[^aeéêèëiïouyn]|am[bp]|em[bp]|\bemm|(?<=\br)emm"

        For i = 0 To UBound(mots)
            mot = mots(i)

            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            ' NextMatch resumes after the end of the previous match, so a letter a pattern
            ' consumes after the group cannot start the next match.
            While m.Success
                ' Only the exact word emmental gets no colour from REGEX1; other patterns below
                ' can still colour its en.
                If mot <> "emmental" Then
                    colorier(m.Index + placeMots(i) + depart, 2, couleur)
                End If
                m = m.NextMatch()
            End While

            ' In désenn followed by a vowel the en after dés is coloured: index + 3 skips d, é and
            ' s, so désennuyer gets letters 3-4.
            m = Regex.Match(mot, "désenn[aeéêèëiïouy]", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 3 + placeMots(i) + depart, 2, couleur)
            End If

            ' Word-initial en before these spellings is coloured although a vowel or n follows,
            ' which the general rule below would reject; enivrer gets letters 0-1.
            m = Regex.Match(mot, "\beniv|\bennei|\bennui|\bennuy|\beno|\benno", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While

            ' Word-initial en followed by a consonant other than n, e.g. letters 0-1 of enfant;
            ' only the first match is used.
            m = Regex.Match(mot, "\ben[^aeéêèëiïouyn]", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
            End If

            ' en inside a word, not after b or i and not before a vowel, n or t. The match starts
            ' one letter early, hence + 1: vendre matches vend at 0 and letters 1-2 are coloured.
            m = Regex.Match(mot, "[^bi]en[^aeéêèëiïouynt]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While

            ' ent followed by another letter, not after i; + 1 skips the leading letter, so centre
            ' matches cent at 0 and colours 1-2. A final ent is left to the last block.
            m = Regex.Match(mot, "[^i]ent[a-zâéêèëîï]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While

            ' ien followed by a consonant other than s, d or n and then another letter; + 2 skips
            ' the leading letter and the i. patience matches tienc at 2 and colours letters 4-5.
            m = Regex.Match(mot, "[^b]ien[^aeéêèëiîïouynsd][a-zéêèëiîïûù]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 2 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While

            ' When the word ends in éen, ien, ïen or yen nothing below runs; traitementIen and
            ' traitementIn colour those endings.
            m = Regex.Match(mot, "éen\b|ien\b|ïen\b|yen\b", RegexOptions.IgnoreCase)
            If Not m.Success Then
                ' Catches the word en itself and any final en, e.g. letters 4-5 of examen.
                m = Regex.Match(mot, "\ben\b|en\b", RegexOptions.IgnoreCase)
                If m.Success Then
                    colorier(m.Index + placeMots(i) + depart, 2, couleur)
                Else
                    ' A final ent is only coloured after passing the exclusions below.
                    m = Regex.Match(mot, "ent\b", RegexOptions.IgnoreCase)
                    If m.Success Then
                        ' Words ending in aient or oient get nothing from this block.
                        m2 = Regex.Match(mot, "aient\b|oient\b", RegexOptions.IgnoreCase)
                        If Not m2.Success Then
                            ' Listed words keep the en of their final ent, e.g. letters 3-4 of
                            ' argent.
                            If liste_ent.Contains(mot) Then
                                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                            Else
                                ' Otherwise only -ment words are considered; other words ending in
                                ' ent, such as a verb form like parlent, get no colour here.
                                m2 = Regex.Match(mot, "ment\b", RegexOptions.IgnoreCase)
                                If m2.Success Then
                                    ' Mid counts from 1, so position Length - 3 is the letter just
                                    ' before ent; for rapidement that is the m at 0-based 6.
                                    If mot.Length > 3 AndAlso Mid(mot, mot.Length - 3, 1) = "m" Then
                                        Dim temp As String
                                        ' Left drops the final nt and an r is appended: aiment
                                        ' becomes aimer, listed, so nothing is coloured;
                                        ' rapidement becomes rapidemer, absent, so its en at 7-8
                                        ' is coloured.
                                        temp = Left(mot, mot.Length - 2)
                                        temp = temp & "r"
                                        If Not liste_mer.Contains(temp) Then
                                            colorier(m.Index + placeMots(i) + depart, 2, couleur)
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Runs only when the word does not end in en; a listed word gets three letters
                    ' from position 1, e.g. aon in faon.
                    If list_aon.Contains(mot) Then
                        colorier(placeMots(i) + 1 + depart, 3, couleur)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours two-letter on and om groups. REGEX1 takes on or om before a consonant other than m
    ''' or n, or at the end, plus the word on; the second pattern adds om before b, p or t, or at
    ''' the end, when not preceded by o.
    ''' </summary>
    Sub traitementOn(ByVal couleur As System.Drawing.Color)
        Dim mot, c As String
        Dim REGEX1 As String = "\bon\b|on[^mnaâàäeéêèëiïoôöuûùy]|on\b|om[^mnaâàäeéêèëiïoôöuûùy]|om\b"
        Dim x As Long
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                ' Continue For leaves the whole word, so monsieur gets no colour here;
                ' traitementEu colours its letters 1-2 instead.
                If mot = "monsieur" Then
                    Continue For
                End If
                ' Mid counts from 1 while Index counts from 0, so Mid(mot, x, 1) is the letter
                ' right before the match, or empty at the word start.
                x = m.Index
                If x > 0 Then
                    c = Mid(mot, x, 1)
                Else
                    c = ""
                End If
                ' A group after i is skipped: lion matches on at 2, the letter before is i, and
                ' the ion is left to traitementIon.
                If c <> "i" Then
                    x += placeMots(i) + depart
                    colorier(x, 2, couleur)
                End If
                m = m.NextMatch()
            End While
            ' The match includes the letter before om, hence + 1: tomber matches tomb at 0 and
            ' colours 1-2. Word-initial om is only reached by REGEX1.
            m = Regex.Match(mot, "[^o]om[bpt]|[^o]om\b", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
                m = m.NextMatch()
            End While

        Next
    End Sub

    ''' <summary>
    ''' Colours the in-type groups: ein, ain and aim as three letters; ïn before a consonant, in,
    ''' im, yn and ym as two letters; and the en of a final éen. in and im are skipped after o, or
    ''' after ou.
    ''' </summary>
    Sub traitementIn(ByVal couleur As System.Drawing.Color)
        Dim mot, c As String
        ' in at the end or before a letter other than b, m, n, p or a vowel; im before b or p; yn
        ' or ym before a non-vowel or at the end.
        Dim REGEX1 As String = "in\b|in[^abmnpaeéêèëïiouy]|ym[^aeéêèëiïouy]|im[b,p]|yn[^aeéêèëiïouy]|ym\b"
        ' ein, ain and aim at the end or before a consonant; these three-letter groups are
        ' coloured first.
        Dim REGEX2 As String = "ein\b|ein[^aeéêèëiïouyn]|ain\b|ain[^aeéêèëiïouyn]|aim\b|aim[^aeéêèëiïouym]"
        Dim REGEX3 As String = "éen\b"
        Dim x As Long

        For i = 0 To UBound(mots)
            mot = mots(i)

            ' pain matches ain at 1 and colours 1-3. REGEX1 later also hits the in inside it and
            ' recolours those two letters with the same colour.
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 3, couleur)
                m = m.NextMatch()
            End While
            ' ï followed by n and a consonant gives a two-letter group; traitementI skips every ï
            ' in such words.
            m = Regex.Match(mot, "ïn[bcdfgjklmpqrstvwxz]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
                m = m.NextMatch()
            End While
            ' REGEX1 hits are checked against the letters before them so that oin and ouin are
            ' left to traitementOin.
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                ' Mid(mot, x, 1) is the letter just before the match; an o there rejects the hit,
                ' as in coin.
                If x > 0 Then
                    c = Mid(mot, x, 1)
                Else
                    c = ""
                End If
                If c <> "o" Then
                    If x > 1 Then
                        ' Mid(mot, x - 1, 2) gives the two letters before the match; pingouin
                        ' matches in at 6, the letters at 4-5 are ou, so nothing is coloured.
                        c = Mid(mot, x - 1, 2)
                    Else
                        c = ""
                    End If
                    If c <> "ou" Then
                        x += placeMots(i) + depart
                        colorier(x, 2, couleur)
                    End If
                End If
                m = m.NextMatch()
            End While

            ' In a final éen the en after é is coloured (+ 1), e.g. letters 6-7 of européen.
            m = Regex.Match(mot, REGEX3, RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
            End If
        Next
    End Sub

    Sub traitementUn(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        ' un at the end or before a letter other than m, n or a vowel; lundi colours letters 1-2.
        Dim REGEX1 As String = "un\b|un[^mnaeéêèëiïouy]"

        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While
            ' um is not in REGEX1, so the exact word parfum gets its last two letters coloured
            ' from Length - 2 = 4.
            If mot = "parfum" Then
                '2eme syllabe dans 'parfum' est 'un'
                colorier(mot.Length - 2 + placeMots(i) + depart, 2, couleur)
            End If
        Next
    End Sub

    Sub traitementOu(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        ' Every ou, oû and où is a candidate.
        Dim REGEX1 As String = "ou|oû|où"

        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                ' Mid(mot, Index + 3, 2) is the pair right after the ou; when it is in, as in
                ' pingouin, the ou is left for traitementOin's ouin. Words of four letters or
                ' fewer are coloured without this check.
                If mot.Length <= 4 OrElse Mid(mot, m.Index + 3, 2) <> "in" Then
                    '"ouin", "ouïn"
                    colorier(m.Index + placeMots(i) + depart, 2, couleur)
                End If
                m = m.NextMatch()
            End While

            ' Only the first boo, foo, poo, loo or roo is used; + 1 skips the consonant, so
            ' football colours letters 1-2.
            m = Regex.Match(mot, "boo|foo|poo|loo|roo", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
            End If

            ' + 2 skips the first two letters of the match: oo of shoot and scooter, ow of clown,
            ' ue of blue.
            m = Regex.Match(mot, "shoot|scooter|clown|blue", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 2 + placeMots(i) + depart, 2, couleur)
            End If

            ' + 7 points at the letter seven past the start of interview, the e at 0-based 7,
            ' coloured alone.
            m = Regex.Match(mot, "interview", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 7 + placeMots(i) + depart, 1, couleur)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours oi and oy as two-letter groups, then handles the word lists list_oi1 to list_oi5,
    ''' each with its own span. A word may get both the general colour and a list colour.
    ''' </summary>
    Sub traitementOi(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        ' oi or oî before anything but n, or at the end, and every oy; the n exclusion leaves the
        ' oin of coin to traitementOin. roi colours 1-2.
        Dim REGEX1 As String = "oi[^n]|oî[^n]|oi\b|oî\b|oy"

        For i = 0 To UBound(mots)
            mot = mots(i)
            'cas normaux

            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While
            ' Only the first qua is used; + 2 lands on its a.
            If list_oi1.Contains(mot) Then
                m = Regex.Match(mot, "qua", RegexOptions.IgnoreCase)
                If m.Success Then
                    colorier(m.Index + 2 + placeMots(i) + depart, 1, couleur)
                End If
            End If
            ' The first oua of a listed word is coloured as three letters.
            If list_oi2.Contains(mot) Then
                m = Regex.Match(mot, "oua", RegexOptions.IgnoreCase)
                If m.Success Then
                    colorier(m.Index + placeMots(i) + depart, 3, couleur)
                End If
            End If
            ' The first oe or oê of a listed word, two letters: letters 1-2 of moelle.
            If list_oi3.Contains(mot) Then
                m = Regex.Match(mot, "oe|oê", RegexOptions.IgnoreCase)
                If m.Success Then
                    colorier(m.Index + placeMots(i) + depart, 2, couleur)
                End If
            End If
            ' The oue of couenne and couennes, three letters.
            If list_oi4.Contains(mot) Then
                m = Regex.Match(mot, "oue", RegexOptions.IgnoreCase)
                If m.Success Then
                    colorier(m.Index + placeMots(i) + depart, 3, couleur)
                End If
            End If
            ' Only the first letter of waters and watomi.
            If list_oi5.Contains(mot) Then
                colorier(0 + placeMots(i) + depart, 1, couleur)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Colours single o and ô, eau and au groups, oo, a final um and a final o. Words containing
    ''' clown get nothing; football and foot are special-cased in the oo step.
    ''' </summary>
    Sub traitementO(ByVal couleur As System.Drawing.Color)
        Dim mot, c As String
        ' o or ô followed by a letter other than o, u, û, i, e, n, m or y; only the o is coloured,
        ' e.g. letter 1 of porte. A final o needs the last step because this pattern needs a
        ' following letter.
        Dim REGEX1 As String = "[oô][^ouûienmy]"
        Dim REGEX2 As String = "au"
        ' A final um after a letter other than f, a or o; + 1 colours the u, e.g. letter 3 of
        ' album.
        Dim REGEX3 As String = "[^fao]um\b"
        Dim x As Long

        For i = 0 To UBound(mots)
            mot = mots(i)

            ' Any word containing clown is left out of this whole routine.
            m2 = Regex.Match(mot, "clown", RegexOptions.IgnoreCase)
            If m2.Success Then
                Continue For
            End If
            ' For words not starting with oe, a word-initial o or ô followed by an allowed letter
            ' is coloured alone.
            m2 = Regex.Match(mot, "\boe", RegexOptions.IgnoreCase)
            If Not m2.Success Then
                m = Regex.Match(mot, "\b[oô][^ouûienmy]", RegexOptions.IgnoreCase)
                If m.Success Then
                    x = m.Index
                    x += placeMots(i) + depart
                    colorier(x, 1, couleur)
                End If
            End If

            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While

            ' football colours the letter four past the oo, the a at 5; foot gets nothing; any
            ' other word gets the oo itself, e.g. letters 1-2 of zoo.
            m = Regex.Match(mot, "oo", RegexOptions.IgnoreCase)
            While m.Success
                m2 = Regex.Match(mot, "football", RegexOptions.IgnoreCase)
                If m2.Success Then
                    x = m.Index + 4
                    x += placeMots(i) + depart
                    colorier(x, 1, couleur)
                ElseIf mot <> "foot" Then
                    x = m.Index
                    x += placeMots(i) + depart
                    colorier(x, 2, couleur)
                End If
                m = m.NextMatch()
            End While

            ' o or ô followed by m or n is coloured alone when a vowel, m or n comes next, as in
            ' homme or bonne, since that consonant then starts the next syllable.
            m = Regex.Match(mot, "[oô][mn]", RegexOptions.IgnoreCase)
            While m.Success
                If m.Index + 2 <= mot.Length Then
                    ' Mid(mot, Index + 3, 1) is the letter after the pair; at the end of the word
                    ' Mid returns an empty string, which passes neither test.
                    c = Mid(mot, m.Index + 3, 1)
                    If liste_voyelles.Contains(c) Or c = "m" Or c = "n" Then
                        x = m.Index
                        x += placeMots(i) + depart
                        colorier(x, 1, couleur)
                    End If
                End If
                m = m.NextMatch()
            End While

            '"au"
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            ' au preceded by e becomes a three-letter eau: bateau matches au at 4 and colours 3-5;
            ' any other au colours its two letters.
            While m.Success
                x = m.Index
                If x > 0 Then
                    c = Mid(mot, x, 1)
                Else
                    c = ""
                End If

                If c = "e" Then
                    x = x - 1
                    x += placeMots(i) + depart
                    colorier(x, 3, couleur)
                Else
                    x += placeMots(i) + depart
                    colorier(x, 2, couleur)
                End If
                m = m.NextMatch()
            End While

            'finale "um"
            m = Regex.Match(mot, REGEX3, RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
            End If

            ' A final o or ô, e.g. letter 3 of vélo.
            m = Regex.Match(mot, "[oô]\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Colours single-letter a sounds: a and à, â, the a of nasal spellings that are split by a
    ''' following vowel or doubled consonant, and several listed spellings (femme, poêle, moelle,
    ''' solennel, couenne) where another letter carries this sound.
    ''' </summary>
    Sub traitementA(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        ' The word a or à, or an a followed by anything but i, î, o, u, y, n or m; a final a is
        ' caught by REGEX2 because this form needs a following letter.
        Dim REGEX1 = "\b[aà]\b|a[^iîouynm]"
        Dim REGEX2 = "[aà]\b"
        ' an, am, ân or âm followed by a vowel or a doubled consonant: the a is coloured alone,
        ' e.g. letter 1 of panneau.
        Dim REGEX3 = "an[aeéêèiouyn]|am[aeéêèiouynm]|ân[aeéêèiouyn]|âm[aeéêèiouynm]"
        ' A final emment gets its first e coloured: letter 4 of prudemment.
        Dim REGEX4 = "emment\b"

        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' â followed by a letter other than n or m.
            m = Regex.Match(mot, "â[^nm]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, REGEX3, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' The a of each ail, e.g. letter 4 of travail; a word containing aile or égaille stops
            ' the loop before anything is coloured.
            m = Regex.Match(mot, "ail", RegexOptions.IgnoreCase)
            While m.Success
                m2 = Regex.Match(mot, "aile|égaille", RegexOptions.IgnoreCase)
                If m2.Success Then
                    Exit While
                End If
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' The a of ao, e.g. letter 3 of cacao; words containing saoul, taon, faon or Laon and
            ' the word août stop the loop.
            m = Regex.Match(mot, "ao", RegexOptions.IgnoreCase)
            While m.Success
                m2 = Regex.Match(mot, "saoul|taon|faon|Laon", RegexOptions.IgnoreCase)
                If m2.Success Then
                    Exit While
                End If
                If mot = "août" Then
                    Exit While
                End If
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, REGEX4, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' Colours the letter at position 1 of the word, the e when femme starts the word.
            m2 = Regex.Match(mot, "femme", RegexOptions.IgnoreCase)
            If m2.Success Then
                colorier(1 + placeMots(i) + depart, 1, couleur)
            End If

            ' Position 2 counts from the word start, so this colours the ê of poêle.
            m2 = Regex.Match(mot, "poêl|poël", RegexOptions.IgnoreCase)
            If m2.Success Then
                colorier(2 + placeMots(i) + depart, 1, couleur)
            End If

            ' Position 2: the e of moelle, counted from the word start.
            m2 = Regex.Match(mot, "moell", RegexOptions.IgnoreCase)
            If m2.Success Then
                colorier(2 + placeMots(i) + depart, 1, couleur)
            End If

            ' Position 3: the first e after sol in solennel.
            m2 = Regex.Match(mot, "solenn", RegexOptions.IgnoreCase)
            If m2.Success Then
                colorier(3 + placeMots(i) + depart, 1, couleur)
            End If

            ' Position 3: the e of couenne.
            If mot = "couenne" Then
                colorier(3 + placeMots(i) + depart, 1, couleur)
            End If

            ' Only a final a or à is checked here, one letter.
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours i-type letters: i and î in open syllables, i before io, ie, ion, ien and ient, a
    ''' final i or ie, y in several positions and ï. Patterns skip i after a, e and o, which form
    ''' other groups. The word œil gets nothing.
    ''' </summary>
    Sub traitementI(ByVal couleur As System.Drawing.Color)
        Dim mot, c As String
        Dim REGEX1 As String = "ï"
        Dim REGEX2 As String = "y[^aeéèêiou]"
        Dim REGEX3 As String = "[^aeéèêiou]y\b"
        Dim x As Long

        For i = 0 To UBound(mots)
            mot = mots(i)
            If mot = "œil" Then
                Continue For
            End If

            'cas "i"
            m = Regex.Match(mot, "[iî][^eomn]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                If x > 0 Then
                    c = Mid(mot, x, 1)
                Else
                    c = ""
                End If

                If c <> "a" And c <> "e" And c <> "o" Then
                    x += placeMots(i) + depart
                    colorier(x, 1, couleur)
                End If
                m = m.NextMatch()
            End While

            ' i or î before m or n followed by a vowel is coloured alone, unless a, e or o comes
            ' before it: fine matches in at 1, the next letter is e, so letter 1 is coloured.
            m = Regex.Match(mot, "[iî][mn]", RegexOptions.IgnoreCase)
            While m.Success
                If m.Index + 2 <= mot.Length Then
                    c = Mid(mot, m.Index + 3, 1)
                    If liste_voyelles.Contains(c) Then
                        x = m.Index
                        If x > 0 Then
                            c = Mid(mot, x, 1)
                        Else
                            c = ""
                        End If
                        If (c <> "a" And c <> "e" And c <> "o") Then
                            x += placeMots(i) + depart
                            colorier(x, 1, couleur)
                        End If
                    End If
                End If
                m = m.NextMatch()
            End While

            ' The i of inn, imm or inh followed by a vowel, as in innocent, immense or inhumain.
            m = Regex.Match(mot, "inn[aàâeéèêëiîïoôöuùûüy]|imm[aàâeéèêëiîïoôöuùûüy]|inh[aàâeéèêëiîïoôöuùûüy]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While

            ' The i of io or ie not followed by n, e.g. letter 1 of violet.
            m = Regex.Match(mot, "io[^n]|ie[^n]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While

            ' The i of ion or ien followed by a vowel or n, e.g. letter 1 of lionne.
            m = Regex.Match(mot, "ion[aâeéèêiîïoôuùûn]|ien[aâeéèêiîïoôuùûn]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While

            ' A consonant then ient or ienc: + 1 colours the i, e.g. letter 3 of patient.
            m = Regex.Match(mot, "[cdfgjklmnpqrstwxz]ient|[cdfgjklmnpqrstwxz]ienc", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While

            ' A final i or ie after a letter other than a, e or o; + 1 skips that letter, so ami
            ' and amie both colour letter 2.
            m = Regex.Match(mot, "[^aeo]i\b|[^aeo]ie\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
            End If

            ' y not followed by a, e, é, è, ê, i, o or u, e.g. letter 1 of cycle.
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While

            ' A final y after a letter other than a vowel; + 1 colours the y, e.g. letter 3 of
            ' jury.
            m = Regex.Match(mot, REGEX3, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While

            ' Every ï, unless the word has ïn before a consonant, a group traitementIn colours.
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                m2 = Regex.Match(mot, "ïn[bcdfgjklmpqrstvwxz]", RegexOptions.IgnoreCase)
                If Not m2.Success Then
                    x = m.Index
                    x += placeMots(i) + depart
                    colorier(x, 1, couleur)
                End If
                m = m.NextMatch()
            End While

        Next
    End Sub

    ''' <summary>
    ''' Colours single u, û and ü where they are not part of au, eu, ou, gu or qu or a nasal um/un,
    ''' plus the word eu as two letters.
    ''' </summary>
    Sub traitementU(ByVal couleur As System.Drawing.Color)
        Dim mot, c As String
        ' Letters that, placed before u, form another group; a u after any of them is not coloured
        ' by the first and third loops.
        Dim liste_exclue = New List(Of String) From {"a", "e", "o", "g", "q"}
        Dim REGEX1 = "\beu\b"
        Dim x As Long

        For i = 0 To UBound(mots)
            mot = mots(i)

            ' u, û or ü not before m or n, and not after a listed letter: mur colours letter 1.
            m = Regex.Match(mot, "[uûü][^mn]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                If x > 0 Then
                    c = Mid(mot, x, 1)
                Else
                    c = ""
                End If
                If Not liste_exclue.Contains(c) Then
                    x += placeMots(i) + depart
                    colorier(x, 1, couleur)
                End If
                m = m.NextMatch()
            End While

            ' gu before a consonant: + 1 colours the u, e.g. auguste matches gus at 2 and colours
            ' letter 3.
            m = Regex.Match(mot, "gu[bcdfgjklmnpqrstvwxz]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While

            ' u before m or n and then a vowel is coloured alone: plume colours letter 2.
            m = Regex.Match(mot, "[uûü][mn]", RegexOptions.IgnoreCase)
            While m.Success
                If m.Index + 2 <= mot.Length Then
                    c = Mid(mot, m.Index + 3, 1)
                    If liste_voyelles.Contains(c) Then
                        x = m.Index
                        If x > 0 Then
                            c = Mid(mot, x, 1)
                        Else
                            c = ""
                        End If
                        If Not liste_exclue.Contains(c) Then
                            x += placeMots(i) + depart
                            colorier(x, 1, couleur)
                        End If
                    End If
                End If
                m = m.NextMatch()
            End While

            ' The word eu itself, two letters.
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
            End If

            ' A final u, û or ü after a letter other than a, e, o or q; + 1 colours it, e.g.
            ' letter 4 of tissu.
            m = Regex.Match(mot, "[^aeoq][uûü]\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours é-type spellings: é, ai and ei groups before é, er, ez, et or ets endings, ê before
    ''' such endings, e before a doubled consonant in given contexts, the final ed, er, ez and ai,
    ''' the word et, the es of les, des, mes, tes, ses and ces, and clef.
    ''' </summary>
    Sub traitementEz(ByVal couleur As System.Drawing.Color)
        Dim mot, c As String
        ' Every é, plus the first letter of esce and enni: descendre colours letter 1.
        Dim REGEX1 As String = "é|esce|enni"
        ' Two letters from the match start: ai of aigu and aigri, ay of pays, ai of saisir.
        Dim REGEX2 As String = "aigu|aigri|ays|aisi"
        Dim REGEX3 As String = "ecc|ess|eff|edd"
        ' ai, one consonant, then é or a final er, ez, et or ets; the ai is coloured, e.g. letters
        ' 0-1 of aider.
        Dim REGEX4 As String = "ai[^aeiouyéèêëï]é|ai[^aeiouyéèêëï]er\b|ai[^aeiouyéèêëï]ez\b|ai[^aeiouyéèêëï]et\b|ai[^aeiouyéèêëï]ets\b"
        Dim REGEX5 As String = "aissé|aisser\b|aissez\b|aisset\b|aissets\b|aiché|aicher\b|aichez\b|aichet\b|aichets\b|aigné|aigner\b|aignez\b|aignet\b|aignets\b"
        Dim REGEX6 As String = "ayé|ayer\b|ayez\b|ayet\b|ayets\b"
        Dim REGEX7 As String = "ei[^aeiouyéèêëï]é|ei[^aeiouyéèêëï]er\b|ei[^eeiouyéèêëï]ez\b|ei[^aeiouyéèêëï]et\b|ei[^aeiouyéèêëï]ets\b"
        Dim REGEX8 As String = "eillé|eiller\b|eillez\b|eillet\b|eillets\b|eigné|eigner\b|eignez\b|eignets\b|eignet\b"
        Dim REGEX9 As String = "ê[^aeiouyéèêëï]é|ê[^aeiouyéèêëï]er\b|ê[^aeiouyéèêëï]ez\b|ê[^aeiouyéèêëï]et\b|ê[^aeiouyéèêëï]ets\b"
        Dim REGEX10 As String = "êché|êcher\b|êchez\b|êchet\b|êchets\b|êtré|êtrer\b|êtrez\b|êtret\b|êtrets\b"
        Dim REGEX11 As String = "e[drz]\b|ai\b"
        Dim REGEX12 As String = "\bet\b"
        Dim REGEX13 As String = "\b[dlmtsc]es\b"
        Dim x As Long

        For i = 0 To UBound(mots)
            mot = mots(i)
            ' Single letters: é, or the e at the start of esce and enni.
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
                m = m.NextMatch()
            End While
            ' e before cc, ss, ff or dd; whether the e is coloured depends on how far the group is
            ' from the end of the word.
            m = Regex.Match(mot, REGEX3, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                ' The group ends one letter before the end: the e is coloured only if that last
                ' letter is é. pressé matches ess at 2, 2 + 4 = 6 = Length, so letter 2 is
                ' coloured.
                If m.Index + 4 = mot.Length Then
                    c = Mid(mot, mot.Length, 1)
                    If c = "é" Then
                        x += placeMots(i) + depart
                        colorier(x, 1, couleur)
                    End If
                ElseIf m.Index + 5 = mot.Length Then
                    c = Mid(mot, mot.Length - 1, 2)
                    If (c = "ée") Or (c = "és") Or (c = "ai") Or (c = "et") Then
                        x += placeMots(i) + depart
                        colorier(x, 1, couleur)
                    Else
                        c = Mid(mot, m.Index, 1)
                        If c <> "r" Then
                            x += placeMots(i) + depart
                            colorier(x, 1, couleur)
                        End If
                    End If
                Else
                    ' Elsewhere in the word the e is coloured unless the letter before it is r:
                    ' message colours letter 1, ressort gets nothing.
                    c = Mid(mot, m.Index, 1)
                    If c <> "r" Then
                        x += placeMots(i) + depart
                        colorier(x, 1, couleur)
                    End If
                End If
                m = m.NextMatch()
            End While
            ' e before ll, tt or nn followed by a vowel other than e: cellule colours letter 1.
            m = Regex.Match(mot, "ell[aiouéèê]|ett[aiouéèê]|enn[aiouéèê]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, REGEX4, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
                m = m.NextMatch()
            End While
            ' ai before ss, ch or gn and then é or a final er, ez, et or ets; laisser colours
            ' letters 1-2.
            m = Regex.Match(mot, REGEX5, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
                m = m.NextMatch()
            End While
            ' ay before é or a final er, ez, et or ets, e.g. letters 1-2 of payer.
            m = Regex.Match(mot, REGEX6, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
                m = m.NextMatch()
            End While
            ' ei, one consonant, then é or these endings: peiner matches at 1 and colours letters
            ' 1-2.
            m = Regex.Match(mot, REGEX7, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
                m = m.NextMatch()
            End While
            ' eill or eign before é or these endings: peigner colours letters 1-2.
            m = Regex.Match(mot, REGEX8, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
                m = m.NextMatch()
            End While
            ' ê, one consonant, then é or these endings; only the ê is coloured, e.g. letter 1 of
            ' rêver.
            m = Regex.Match(mot, REGEX9, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While
            ' ê before ch or tr and these endings, one letter.
            m = Regex.Match(mot, REGEX10, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While
            ' e before ll, tt or nn followed by é, ai or a final er, et, ets or ez: guetter
            ' matches etter at 2 and colours letter 2.
            m = Regex.Match(mot, "ellé|ellai|eller\b|ellet\b|ellets\b|ellez\b|etté|ettai|etter\b|ettez\b|enné|ennai|enner\b", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 1, couleur)
                m = m.NextMatch()
            End While
            ' A final ed, er or ez, or a final ai, coloured as two letters: parler colours 4-5,
            ' pied colours 2-3. Words in list_er leave the loop here, so the later tests on them
            ' are skipped.
            m = Regex.Match(mot, REGEX11, RegexOptions.IgnoreCase)
            If m.Success Then
                If list_er.Contains(mot) Then
                    Continue For
                End If
                If list_ers.Contains(mot) Then
                    Continue For
                End If
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
            End If
            ' The word et, two letters.
            m = Regex.Match(mot, REGEX12, RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
            End If
            ' les, des, mes, tes, ses and ces: + 1 colours the es.
            m = Regex.Match(mot, REGEX13, RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 1
                x += placeMots(i) + depart
                colorier(x, 2, couleur)
            End If
            ' clef and clefs get their ef coloured, letters 2-3.
            If mot = "clef" Or mot = "clefs" Then
                x = placeMots(i) + 2 + depart
                colorier(x, 2, couleur)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Colours è-type spellings: è, ë, ex, ê, ai and ei groups, eil, enne, e before doubled
    ''' consonants, e before consonant clusters, final et, ets, est and single final consonants, and
    ''' the e of listed er words. Several steps first test the patterns traitementEz uses and skip
    ''' when one matches, so a group is left to that routine.
    ''' </summary>
    Sub traitementAi(ByVal couleur As System.Drawing.Color)
        Dim mot, c As String
        Dim REGEX1 = "è|ë|ex"
        Dim REGEX2 = "ê"
        Dim REGEX3 = "ê[^aeiouyéèêëï]é|ê[^aeiouyéèêëï]er\b|ê[^aeiouyéèêëï]ez\b|ê[^aeiouyéèêëï]et\b|ê[^aeiouyéèêëï]ets\b"
        Dim REGEX4 = "êché|êcher\b|êchez\b|êchet\b|êchets\b|êtré|êtrer\b|êtrez\b|êtret\b|êtrets\b"
        Dim REGEX5 = "e[bcçfghjklmpqvwx]\b"
        Dim REGEX6 = "et\b|ets\b|est\b"
        Dim REGEX7 = "aî[^lnm]|ai[^lnm]|ei[^ln]|ain[aeiouéèê]|aim[aeiouéèê]|ein[aeiouéèê]|ail[aeiouéèê]|ay|ey"
        Dim REGEX8 = "ai[^aeiouyéèêëï]é|ai[^aeiouyéèêëï]er\b|ai[^aeiouyéèêëï]ez\b|ai[^aeiouyéèêëï]et\b|ai[^aeiouyéèêëï]ets\b"
        Dim REGEX9 = "aissé|aisser\b|aissez\b|aisset\b|aissets\b|aiché|aicher\b|aichez\b|aichet\b|aichets\b|aigné|aigner\b|aignez\b|aignet\b|aignets\b"
        Dim REGEX10 = "ayé|ayer\b|ayez\b|ayet\b|ayets\b"
        Dim REGEX11 = "ei[^aeiouyéèêëï]é|ei[^aeiouyéèêëï]er\b|ei[^eeiouyéèêëï]ez\b|ei[^aeiouyéèêëï]et\b|ei[^aeiouyéèêëï]ets\b"
        Dim REGEX12 = "aigu|aigri|ays|aisi"
        Dim REGEX13 = "enne[^i]|enne\b|enna|emn"
        Dim REGEX14 = "[^u]eil"
        Dim REGEX15 = "eillé|eiller\b|eillez\b|eillet\b|eillets\b|eigné|eigner\b|eignez\b|eignets\b|eignet\b"
        Dim x As Long

        For i = 0 To UBound(mots)
            mot = mots(i)
            ' è and ë, plus the e of ex, one letter: exact colours letter 0.
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            ' REGEX3 and REGEX4 repeat traitementEz's ê patterns; when neither matches, every ê is
            ' coloured here, e.g. letter 2 of fête.
            m = Regex.Match(mot, REGEX3, RegexOptions.IgnoreCase)
            If Not m.Success Then
                m = Regex.Match(mot, REGEX4, RegexOptions.IgnoreCase)
                If Not m.Success Then
                    m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
                    While m.Success
                        ' Continue For leaves the word, so poêle gets none of the later colours of
                        ' this routine.
                        If mot = "poêle" Then
                            Continue For
                        End If
                        colorier(m.Index + placeMots(i) + depart, 1, couleur)
                        m = m.NextMatch()
                    End While
                End If
            End If

            ' REGEX8 to REGEX11 and REGEX12 repeat traitementEz's ai, ay and ei patterns; only
            ' when all miss does REGEX7 colour ai, aî, ei, ay and ey groups, e.g. letters 1-2 of
            ' maison. aider gets nothing here.
            m = Regex.Match(mot, REGEX8, RegexOptions.IgnoreCase)
            If Not m.Success Then
                m = Regex.Match(mot, REGEX9, RegexOptions.IgnoreCase)
                If Not m.Success Then
                    m = Regex.Match(mot, REGEX10, RegexOptions.IgnoreCase)
                    If Not m.Success Then
                        m = Regex.Match(mot, REGEX11, RegexOptions.IgnoreCase)
                        If Not m.Success Then
                            m = Regex.Match(mot, REGEX12, RegexOptions.IgnoreCase)
                            If Not m.Success Then
                                m = Regex.Match(mot, REGEX7, RegexOptions.IgnoreCase)
                                While m.Success
                                    colorier(m.Index + placeMots(i) + depart, 2, couleur)
                                    m = m.NextMatch()
                                End While
                            End If
                        End If
                    End If
                End If
            End If
            ' When the word has none of the eill or eign endings, each eil not after u gets its e
            ' coloured (+ 1): soleil matches leil at 2 and colours letter 3; cueillir is excluded.
            m = Regex.Match(mot, REGEX15, RegexOptions.IgnoreCase)
            If Not m.Success Then
                m = Regex.Match(mot, REGEX14, RegexOptions.IgnoreCase)
                While m.Success
                    colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                    m = m.NextMatch()
                End While
            End If

            ' The e of enne not before i, a final enne, enna or emn: antenne colours letter 3.
            m = Regex.Match(mot, REGEX13, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' Only a group ending one or two letters before the end of the word can be coloured;
            ' Exit While stops at the first rejected match, so later groups in the word are not
            ' examined. presse matches ess at 2, 2 + 4 = 6, last letter e, so letter 2 is
            ' coloured.
            m = Regex.Match(mot, "ess|ecc|eff", RegexOptions.IgnoreCase)
            While m.Success
                ' When exactly one letter follows and it is e, or two follow and they are es, the e
                ' at the match start is coloured.
                If m.Index + 4 = mot.Length Then
                    c = Mid(mot, mot.Length, 1)
                    If c = "é" Then
                        Exit While
                    ElseIf c = "e" Then
                        colorier(m.Index + placeMots(i) + depart, 1, couleur)
                    Else
                        Exit While
                    End If
                ElseIf m.Index + 5 = mot.Length Then
                    c = Mid(mot, mot.Length - 1, 2)
                    If (c = "ée") Or (c = "és") Or (c = "ai") Or (c = "et") Then
                        Exit While
                    ElseIf c <> "e" And c <> "es" Then
                        Exit While
                    Else
                        colorier(m.Index + placeMots(i) + depart, 1, couleur)
                    End If
                End If
                m = m.NextMatch()
            End While

            ' When the word has no é-type ending after ell, ett or enn and no ell or ett followed
            ' by another letter than e, each ell and ett gets its e coloured: belle colours letter
            ' 1, cellule gets nothing.
            m = Regex.Match(mot, "ell[éè]|ellai|eller\b|ellet\b|ellez\b|ett[éè]|ettai|etter\b|ettez\b|enn[éè]|ennai|enner\b", RegexOptions.IgnoreCase)
            If Not m.Success Then
                m = Regex.Match(mot, "ell[^e]|ett[^e]", RegexOptions.IgnoreCase)
                If Not m.Success Then
                    m = Regex.Match(mot, "ell|ett", RegexOptions.IgnoreCase)
                    While m.Success
                        colorier(m.Index + placeMots(i) + depart, 1, couleur)
                        m = m.NextMatch()
                    End While
                End If
            End If
            ' A word containing esce starts the loop from its second esce, so usually nothing is
            ' coloured; other words test e before the consonant groups listed, e.g. merci matches
            ' erc at 1 and colours letter 1.
            m = Regex.Match(mot, "esce", RegexOptions.IgnoreCase)
            If m.Success Then
                m = m.NextMatch()
            Else
                m = Regex.Match(mot, "ebd|ec[dknqstz]|ed[dz]|eg[ms]|el[bcdfgmpqsv]|emn|ep[pst]|er[^aeiouéèê]|es[^aeiouéèêsc]|et[^aeiouéèêt]|ezz", RegexOptions.IgnoreCase)
            End If
            While m.Success
                ' A match at 1 whose first letter is r is skipped, so reste gets no colour from
                ' this loop.
                If (m.Index = 1) Then
                    c = Mid(mot, m.Index, 1)
                    If c = "r" Then
                        m = m.NextMatch()
                        Continue While
                    End If
                End If
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            ' The e of a word beginning with rept, rect or redd, e.g. letter 1 of rectangle.
            m = Regex.Match(mot, "\brept|\brect|\bredd", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
            End If
            ' e before a single final consonant from the set: bec or sel colour letter 1. clef
            ' leaves the loop, skipping the steps below.
            m = Regex.Match(mot, REGEX5, RegexOptions.IgnoreCase)
            If m.Success Then
                If mot = "clef" Then
                    Continue For
                End If
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
            End If
            ' A final et, ets or est colours two letters, e.g. 4-5 of poulet; the word et leaves
            ' the loop.
            m = Regex.Match(mot, REGEX6, RegexOptions.IgnoreCase)
            If m.Success Then
                If mot = "et" Then
                    Continue For
                End If
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
            End If

            ' Listed words get the e before their final r: hiver colours letter 3.
            If list_er.Contains(mot) Then
                x = placeMots(i) + mot.Length - 2 + depart
                colorier(x, 1, couleur)
            End If
            ' Plural listed words get the e at Length - 3, e.g. letter 3 of hivers.
            If list_ers.Contains(mot) Then
                x = placeMots(i) + mot.Length - 3 + depart
                colorier(x, 1, couleur)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Colours eu, oeu and œu groups, the ue of cueil and the e of gueil, and the on of monsieur.
    ''' The word eu is skipped here because traitementU colours it.
    ''' </summary>
    Sub traitementEu(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        Dim REGEX1 As String = "eu|oeu|œu"
        Dim REGEX2 As String = "[cg]uei"
        Dim x As Long

        For i = 0 To UBound(mots)
            mot = mots(i)

            m = Regex.Match(mot, "\beu\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If

            ' At position 0 of oeuf eu fails and oeu matches, so the alternation order still finds
            ' the longer group.
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i) + depart
                ' Mid(mot, Index + 1, 1) is the first letter of the match: an o means oeu, three
                ' letters (oeuf 0-2); otherwise two letters (peur 1-2, œu in cœur).
                If Mid(mot, m.Index + 1, 1) = "o" Then
                    colorier(x, 3, couleur)
                Else
                    colorier(x, 2, couleur)
                End If
                m = m.NextMatch
            End While

            ' cuei colours the ue from + 1 (cueillir 1-2); guei colours only its e: orgueil
            ' matches at 2, x = 3, and x + 1 = 4 is coloured.
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i) + depart
                If Mid(mot, m.Index + 1, 1) = "g" Then
                    colorier(x + 1, 1, couleur)
                Else
                    colorier(x, 2, couleur)
                End If
                m = m.NextMatch
            End While

            'traitement Monsieur
            If mot = "monsieur" Then
                ' Colours letters 1-2 of monsieur, the on that traitementOn skips.
                x = placeMots(i) + 1 + depart
                colorier(x, 2, couleur)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours il, ill and ll groups after vowels or other letters, plus the ll of cheville. Any
    ''' word containing tranquille is skipped.
    ''' </summary>
    Sub traitementIl(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        ' A vowel or œ followed by il: + 1 colours the il, e.g. letters 4-5 of soleil.
        Dim REGEX1 = "[aeuœ]il"
        ' A vowel or œ followed by ill: + 1 colours three letters, e.g. 2-4 of paille, over the il
        ' REGEX1 already coloured.
        Dim REGEX2 = "[aeuœ]ill"
        ' ill after a letter other than a, e, é, è, ê, o, u or v: + 2 colours the ll, e.g. fille
        ' matches fill at 0 and colours 2-3.
        Dim REGEX3 = "[^aeéèêouv]ill"
        Dim REGEX4 = "tranquille"

        For i = 0 To UBound(mots)
            mot = mots(i)

            m = Regex.Match(mot, REGEX4, RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            m = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 3, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, REGEX3, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 2 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While
            ' + 5 colours the ll of cheville, letters 5-6.
            m = Regex.Match(mot, "cheville", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 5 + placeMots(i) + depart, 2, couleur)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Runs traitementMuette with the module's depart, so it uses the offsets prepared by
    ''' preTraitementSon1.
    ''' </summary>
    Sub traitementMuetteSon(ByVal couleur As System.Drawing.Color)
        traitementMuette(couleur, depart)
    End Sub

    ''' <summary>
    ''' Marks silent letters with font colour, or underlines gu/ge groups. Letter-specific tests
    ''' come first, then a chain of ending tests; most end with Continue For, so the first ending
    ''' rule that applies decides the word and later rules never see it, which makes their order
    ''' matter. Positions use departM, not depart.
    ''' </summary>
    Sub traitementMuette(ByVal couleur As System.Drawing.Color, departM As Integer)
        Dim mot As String
        Dim x As Long
        Dim c, temp As String

        For i = 0 To UBound(mots)
            mot = mots(i)
            ' Words in liste_outils get no silent-letter mark at all.
            If Globals.ThisAddIn.liste_outils.Contains(mot) Then
                Continue For
            End If

            ' The g of doigt, at + 3; a final doigt also gets its t (+ 4) and the word is done.
            m = Regex.Match(mot, "doigt", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 3
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
            End If
            m = Regex.Match(mot, "doigt\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 4
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                Continue For
            End If

            ' The g of vingt, at + 3.
            m = Regex.Match(mot, "vingt", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 3
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
            End If
            ' The p of compt, at + 3, e.g. letter 3 of compter.
            m = Regex.Match(mot, "compt", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 3
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
            End If
            ' The c of each cq, e.g. letter 1 of acquérir.
            m = Regex.Match(mot, "cq", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                m = m.NextMatch()
            End While
            ' The e of eoi not after g: asseoir matches seoi at 2 and marks letter 3.
            m = Regex.Match(mot, "[^g]eoi", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                m = m.NextMatch()
            End While
            ' gu before a front vowel or ge before a back vowel is underlined as two letters:
            ' guerre 0-1, mangeons 3-4.
            m = Regex.Match(mot, "gu[eéèêiî]|ge[aâàoôuùû]", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index
                x += placeMots(i)
                colorierMuetteG(x + departM, 2, couleur)
                m = m.NextMatch()
            End While
            ' The u of cueil or cuyl, at + 1.
            m = Regex.Match(mot, "cue[iy]l", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                m = m.NextMatch()
            End While
            ' An h after a letter other than c, p or s; ch, ph and sh are left unmarked.
            m = Regex.Match(mot, "[^cps]h", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                m = m.NextMatch()
            End While
            ' A word-initial h is also marked.
            m = Regex.Match(mot, "\bh", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
            End If
            ' The u of every qu.
            m = Regex.Match(mot, "qu", RegexOptions.IgnoreCase)
            While m.Success
                x = m.Index + 1
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                m = m.NextMatch()
            End While

            ' A final tient or vient gets its final t marked (+ 4) and the word is done.
            m = Regex.Match(mot, "tient\b|vient\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 4
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                Continue For
            End If
            ' A final quent gets its nt marked (+ 3, two letters): fréquent matches at 3, letters
            ' 6-7.
            m = Regex.Match(mot, "quent\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 3
                x += placeMots(i)
                colorierMuette(x + departM, 2, couleur)
                Continue For
            End If

            ' A final ent: listed words get only their t marked (+ 2) and are done.
            m = Regex.Match(mot, "ent\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If liste_ent.Contains(mot) Then
                    x = m.Index + 2
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                    Continue For
                End If
                ' For -ment words Left and the appended r build the infinitive candidate:
                ' rapidement is not a verb here and gets only its t; aiment (aimer listed) gets
                ' its nt marked from + 1.
                If mot.Length > 3 Then
                    c = Mid(mot, mot.Length - 3, 1)
                    If c = "m" Then
                        temp = Left(mot, mot.Length - 2)
                        temp = temp & "r"
                        If Not liste_mer.Contains(temp) Then
                            x = m.Index + 2
                            x += placeMots(i)
                            colorierMuette(x + departM, 1, couleur)
                            Continue For
                        End If
                        x = m.Index + 1
                        x += placeMots(i)
                        colorierMuette(x + departM, 2, couleur)
                        Continue For
                    End If
                    ' Same letter before ent; a vowel there marks all three letters, e.g. 3-5 of
                    ' jouent.
                    c = Mid(mot, mot.Length - 3, 1)
                    If liste_voyelles2.Contains(c) Then
                        x = m.Index
                        x += placeMots(i)
                        colorierMuette(x + departM, 3, couleur)
                        Continue For
                    End If
                    ' Otherwise the nt is marked: parlent matches ent at 4 and marks 5-6.
                    x = m.Index + 1
                    x += placeMots(i)
                    colorierMuette(x + departM, 2, couleur)
                    Continue For
                End If
            End If

            ' le, me, te, se, ce, de, je, ne and une keep their e; the word is done.
            m = Regex.Match(mot, "\b[lmtscdjn]e\b|\bune\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            ' A final que or gue gets no mark here; the qu and gu steps above already handled the
            ' u.
            m = Regex.Match(mot, "que\b|gue\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            ' A final e after a vowel is marked, e.g. letter 3 of amie; after a consonant a final
            ' e gets no mark from this routine.
            m = Regex.Match(mot, "[aâéèêiîïoôuùû]e\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 1
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                Continue For
            End If
            ' Listed words keep their final s and are done.
            If liste_Sfinal.Contains(mot) Then
                Continue For
            End If
            ' nerfs, clefs and cerfs get their final fs marked.
            If mot = "nerfs" Or mot = "clefs" Or mot = "cerfs" Then
                x = mot.Length - 2
                x += placeMots(i)
                colorierMuette(x + departM, 2, couleur)
                Continue For
            End If
            ' A final ques or gues marks only the s, at + 3: banques matches at 3 and marks letter
            ' 6.
            m = Regex.Match(mot, "ques\b|gues\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 3
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                Continue For
            End If
            ' The words s and es, and below les, des, mes, tes, ses and ces, get no mark.
            m = Regex.Match(mot, "\bs\b|\bes\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            m = Regex.Match(mot, "\b[dlmtsc]es\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            ' A final es after a vowel marks es (+ 1): amies marks 3-4.
            m = Regex.Match(mot, "[aâéèêiîïoôuùû]es\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index + 1
                x += placeMots(i)
                colorierMuette(x + departM, 2, couleur)
                Continue For
            End If
            ' A final ps, ds or bs marks both letters: temps marks 3-4.
            m = Regex.Match(mot, "ps\b|ds\b|bs\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index
                x += placeMots(i)
                colorierMuette(x + departM, 2, couleur)
                Continue For
            End If
            ' A final gs: when the word without its s is in liste_Gfinal only the s is marked,
            ' otherwise both: longs marks 3-4.
            m = Regex.Match(mot, "gs\b", RegexOptions.IgnoreCase)
            If m.Success Then
                c = Mid(mot, 1, mot.Length - 1)
                If liste_Gfinal.Contains(c) Then
                    x = m.Index + 1
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                Else
                    x = m.Index
                    x += placeMots(i)
                    colorierMuette(x + departM, 2, couleur)
                End If
                Continue For
            End If
            ' A final ts after a letter other than e: when the singular is in liste_Tfinal only
            ' the s is marked (buts, letter 3), otherwise both (chats, 3-4).
            m = Regex.Match(mot, "[^e]ts\b", RegexOptions.IgnoreCase)
            If m.Success Then
                c = Mid(mot, 1, mot.Length - 1)
                If liste_Tfinal.Contains(c) Then
                    x = m.Index + 2
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                Else
                    x = m.Index + 1
                    x += placeMots(i)
                    colorierMuette(x + departM, 2, couleur)
                End If
                Continue For
            End If
            ' Any other final s is marked, e.g. the s of jouets.
            m = Regex.Match(mot, "s\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If mot = "tous" Then
                    ' OrElse stops before mots(i + 1) when tous is the last word, so the read
                    ' never passes the array's end.
                    If i = UBound(mots) OrElse Not list_tous.Contains(mots(i + 1)) Then
                        Continue For
                    End If
                End If
                x = m.Index
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
                Continue For
            End If
            ' The words t and b get no mark.
            m = Regex.Match(mot, "\bt\b|\bb\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            ' A final ct or pt: sept and liste_ECTfinal words get the first letter marked,
            ' instinct both; every such word is then done.
            m = Regex.Match(mot, "[cp]t\b", RegexOptions.IgnoreCase)
            If m.Success Then
                x = m.Index
                x += placeMots(i)
                If mot = "sept" Or liste_ECTfinal.Contains(mot) Then
                    colorierMuette(x + departM, 1, couleur)
                End If
                If mot = "instinct" Then
                    colorierMuette(x + departM, 2, couleur)
                End If
                Continue For
            End If
            ' A final t after a letter other than e or g is marked unless listed, e.g. letter 3 of
            ' chat.
            m = Regex.Match(mot, "[^eg]t\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If Not liste_Tfinal.Contains(mot) Then
                    x = m.Index + 1
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                    Continue For
                End If
            End If
            ' The words d and c get no mark.
            m = Regex.Match(mot, "\bd\b|\bc\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            ' A final b, d or p is marked, e.g. the d of grand; aujourd, which the apostrophe
            ' split off, is left alone.
            m = Regex.Match(mot, "b\b|d\b|p\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If mot <> "aujourd" Then
                    x = m.Index
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                End If
                Continue For
            End If
            ' A final ing after a letter other than o is left unmarked, e.g. parking.
            m = Regex.Match(mot, "[^o]ing\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            ' A final g outside liste_Gfinal is marked, e.g. letter 3 of long.
            m = Regex.Match(mot, "g\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If Not liste_Gfinal.Contains(mot) Then
                    x = m.Index
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                End If
                Continue For
            End If
            ' A final c is marked only for list_c words, e.g. letter 4 of blanc.
            m = Regex.Match(mot, "c\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If list_c.Contains(mot) Then
                    x = m.Index
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                    Continue For
                End If
            End If
            ' A final l, or the l of ls, is marked only for list_il words: letter 5 of gentil.
            m = Regex.Match(mot, "l\b|ls\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If list_il.Contains(mot) Then
                    x = m.Index
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                    Continue For
                End If
            End If
            ' A final x is marked except in six and dix; otherwise a final f is marked only in
            ' clef, nerf and cerf.
            m = Regex.Match(mot, "x\b", RegexOptions.IgnoreCase)
            If m.Success AndAlso (mot <> "six" And mot <> "dix") Then
                x = m.Index
                x += placeMots(i)
                colorierMuette(x + departM, 1, couleur)
            Else
                m = Regex.Match(mot, "f\b", RegexOptions.IgnoreCase)
                If m.Success AndAlso (mot = "clef" Or mot = "nerf" Or mot = "cerf") Then
                    x = m.Index
                    x += placeMots(i)
                    colorierMuette(x + departM, 1, couleur)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours oin as three letters and ouin as four.
    ''' </summary>
    Sub traitementOin(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)

            ' coin colours 1-3.
            m = Regex.Match(mot, "oin", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 3, couleur)
                m = m.NextMatch
            End While

            ' pingouin matches ouin at 4 and colours 4-7.
            m = Regex.Match(mot, "ouin", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 4, couleur)
                m = m.NextMatch
            End While

        Next
    End Sub

    ''' <summary>
    ''' Colours ion as three letters when followed by a letter other than n or a vowel, or at the
    ''' end: nation colours 3-5, while lionne is left out.
    ''' </summary>
    Sub traitementIon(ByVal couleur As System.Drawing.Color)
        For i = 0 To UBound(mots)
            m = Regex.Match(mots(i), "ion[^naeéèêiou]|ion\b", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 3, couleur)
                m = m.NextMatch()
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours ien-type groups as three letters: final ien, ïen and yen with their plurals, ien
    ''' after b before a letter other than n, and any iend.
    ''' </summary>
    Sub traitementIen(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)

            ' chien colours 2-4, moyen 2-4.
            m = Regex.Match(mot, "ien\b|ïen\b|yen\b|iens\b|ïens\b|yens\b", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 3, couleur)
                m = m.NextMatch()
            End While

            ' + 1 skips the b, so bientôt colours 1-3.
            m = Regex.Match(mot, "bien[^n]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 3, couleur)
                m = m.NextMatch()
            End While

            ' viendra colours 1-3.
            m = Regex.Match(mot, "iend", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 3, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours b letters: b before another letter than b, bb before a letter as two letters, and
    ''' the word b.
    ''' </summary>
    Sub traitementB(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            ' A b followed by a letter other than b; a final b needs another pattern because this
            ' one needs a following letter.
            m = Regex.Match(mot, "b[^b]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, "bb[a-zâàäôöûùüéèêëîï]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While

            m = Regex.Match(mot, "\bb\b", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours every d that has a letter after it: d before another letter, and the first d of dd.
    ''' </summary>
    Sub traitementD(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            ' In addition the second d is followed by i, so this pattern colours letter 2 and the
            ' next loop colours letter 1.
            m = Regex.Match(mot, "d[^d]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, "dd", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours ch not before l or r, a final ch, and sh at the start or end as two letters, and sch
    ''' as three, e.g. schéma 0-2.
    ''' </summary>
    Sub traitementCh(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "ch[^lr]|ch\b|\bsh|sh\b", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, "sch", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 3, couleur)
                m = m.NextMatch()
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours k-type letters: c before a back vowel or consonant, final c, k, q, cc and ck groups,
    ''' the x of xc before a front vowel, chr and chl, and ch in liste_chK words. ct words in
    ''' liste_ECTfinal, instinct and instincts, and the word c are skipped.
    ''' </summary>
    Sub traitementK(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)

            ' Continue For leaves the word, so none of the later steps colour it.
            If liste_ECTfinal.Contains(mot) Then
                Continue For
            End If
            If mot = "instinct" Or mot = "instincts" Then
                Continue For
            End If

            m = Regex.Match(mot, "\bc\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If

            ' One letter each: c before a back vowel or consonant, final c, every k and q, and the
            ' c of cu before e, i or y.
            m = Regex.Match(mot, "c[aâàäoôöuûùüœ]|c\b|k|q|cu[eiy]|c[bdfgjlmnprstvwxz]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            ' cc before a back vowel, l or r, ck and cq are coloured as two letters.
            m = Regex.Match(mot, "cc[aâàäoôöuûùülr]|ck|cq", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While
            ' Before a front vowel only the first c of cc is coloured: accent colours letter 1.
            m = Regex.Match(mot, "cc[eéèêëiy]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            ' The x of xc before a front vowel: excellent colours letter 0.
            m = Regex.Match(mot, "xc[eéèêëiy]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            ' chr and chl: the ch is coloured, e.g. 0-1 of chrome.
            m = Regex.Match(mot, "ch[lr]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While

            ' LastIndexOf equals Length - 1 only when the word ends in s; trimming the end keeps
            ' the ch at the same index, so archanges becomes archange and colours 2-3.
            If mot.LastIndexOf("s") = mot.Length - 1 Then
                mot = Mid(mot, 1, mot.Length - 1)
            End If
            If liste_chK.Contains(mot) Then
                m = Regex.Match(mot, "ch", RegexOptions.IgnoreCase)
                If m.Success Then
                    colorier(m.Index + placeMots(i) + depart, 2, couleur)
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Colours s-type letters: the words s and c, ç, soft c, initial s, s beside consonants, ss
    ''' between vowels, sc before a front vowel, the x of six, dix and coccyx, final s of tous and
    ''' liste_Sfinal words, and t before i where it is read as s. The ti rules mirror those of
    ''' traitementT.
    ''' </summary>
    Sub traitementS(ByVal couleur As System.Drawing.Color)
        Dim mot, x, c, cc As String
        Dim REGEX1 = "ansi|\best\b"
        Dim REGEX2 = "[aeéèêëiouy]ss[aeéèêëiouy]"

        For i = 0 To UBound(mots)
            mot = mots(i)

            ' The words s and c are coloured alone and nothing else is done for them.
            m = Regex.Match(mot, "\bs\b|\bc\b", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                Continue For
            End If

            ' ç before a, o or u, c before a front vowel, and a word-initial s.
            m = Regex.Match(mot, "ç[aou]|c[eéèêiîïy]|\bs", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' An s with a consonant on one or both sides: + 1 skips the leading letter. Words
            ' containing ansi, or the word est, get nothing from this loop.
            m = Regex.Match(mot, "[^aeéèêëiouy]s[aeéèêëiouy]|[aeéèêëiouy]s[^aeéèêëiouy]|[bcdfghjklmnpqrtvwxz]s[bcdfghjklmnpqrtvwxz]", RegexOptions.IgnoreCase)
            While m.Success
                m2 = Regex.Match(mot, REGEX1, RegexOptions.IgnoreCase)
                If Not m2.Success Then
                    colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                End If
                m = m.NextMatch()
            End While

            ' ss between vowels is coloured as two letters: poisson matches iss at 2 and colours
            ' 3-4.
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While

            ' sc before a front vowel, two letters: science colours 0-1.
            m = Regex.Match(mot, "sc[eéèêiîïy]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While

            ' + 2 colours the x of six or dix.
            m = Regex.Match(mot, "six|dix", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 2 + placeMots(i) + depart, 1, couleur)
            End If

            ' Letter 5 of coccyx, its x.
            If mot = "coccyx" Then
                colorier(placeMots(i) + 5 + depart, 1, couleur)
            End If

            ' es and les, des, mes, tes, ses and ces leave the loop here.
            m = Regex.Match(mot, "\bes\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            m = Regex.Match(mot, "\b[dlmtsc]es\b", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            ' A final s: for tous it is coloured unless a listed word follows; for liste_Sfinal
            ' words it is always coloured.
            m = Regex.Match(mot, "s\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If mot = "tous" Then
                    ' AndAlso stops before mots(i + 1) when tous is the last word.
                    If i < UBound(mots) AndAlso list_tous.Contains(mots(i + 1)) Then
                        Continue For
                    End If
                    colorier(m.Index + placeMots(i) + depart, 1, couleur)
                End If
                If liste_Sfinal.Contains(mot) Then
                    colorier(m.Index + placeMots(i) + depart, 1, couleur)
                End If
            End If
            ' The t of nuptial and quotien at + 3; the word is then done.
            m = Regex.Match(mot, "nuptial|quotien", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 3 + placeMots(i) + depart, 1, couleur)
                Continue For
            End If
            ' The t of facétie and idiotie at + 4.
            m = Regex.Match(mot, "facétie|idiotie", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 4 + placeMots(i) + depart, 1, couleur)
                Continue For
            End If
            ' The t of balbutie at + 5.
            m = Regex.Match(mot, "balbutie", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 5 + placeMots(i) + depart, 1, couleur)
                Continue For
            End If
            ' Words containing stion keep their t out of this routine.
            m = Regex.Match(mot, "stion", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If

            ' Each ti is tested in turn; reaching the etape label colours the t.
            m = Regex.Match(mot, "ti", RegexOptions.IgnoreCase)
            While m.Success

                ' These four words never get their ti coloured here.
                If mot = "aplatie" Or mot = "aplaties" Or mot = "abruties" Or mot = "abrutie" Then
                    m = m.NextMatch()
                    Continue While
                End If

                ' Mid(mot, Index + 3, 2) is the pair after ti; on, el and eu colour the t (nation,
                ' essentiel, ambitieux), er skips it.
                If m.Index < mot.Length - 3 Then
                    x = Mid(mot, m.Index + 3, 2)
                    If x = "on" Or x = "el" Or x = "eu" Then
                        GoTo etape
                    ElseIf x = "er" Then
                        m = m.NextMatch()
                        Continue While
                    End If
                End If
                ' Otherwise only a ti that is not at the start of the word goes on.
                If Not (m.Index <= mot.Length - 2 And m.Index > 0) Then
                    m = m.NextMatch()
                    Continue While
                End If
                ' The letter after ti must be e.
                x = Mid(mot, m.Index + 3, 1)
                If x <> "e" Then
                    m = m.NextMatch()
                    Continue While
                End If
                ' The letter before ti: a, c or p colour the t; démocratie has a at 6 before ti at
                ' 7, so letter 7 is coloured.
                c = Mid(mot, m.Index, 1)
                If Not (c = "a" Or c = "c" Or c = "p") Then
                    ' After é the t is coloured only when the word ends in tie: péripétie has ti
                    ' at 6 = Length - 3.
                    If c = "é" Then
                        If m.Index <> mot.Length - 3 Then
                            m = m.NextMatch()
                            Continue While
                        End If
                    Else
                        '  cas usage, cas "ciment", cas fertilité, cas policier
                        If m.Index <= 1 Then
                            m = m.NextMatch()
                            Continue While
                        End If
                        ' For other letters, a u or i before ti that itself follows a or o skips
                        ' the t; otherwise the t is coloured.
                        c = Mid(mot, m.Index, 1)
                        cc = Mid(mot, m.Index - 1, 1)
                        If (c = "u" Or c = "i") AndAlso (cc = "a" Or cc = "o") Then
                            m = m.NextMatch()
                            Continue While
                        End If
                    End If
                End If
etape:
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours every f and ph as two letters; clef gets nothing.
    ''' </summary>
    Sub traitementF(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "f", RegexOptions.IgnoreCase)
            While m.Success
                ' Continue For inside the loop leaves the whole word, so clef also skips the ph
                ' step.
                If mot = "clef" Then
                    Continue For
                End If
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, "ph", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours hard g: g before a back vowel or a consonant other than n or g, gu before a front
    ''' vowel, gg, the c of words starting with second, and a final g in liste_Gfinal.
    ''' </summary>
    Sub traitementG(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)

            m = Regex.Match(mot, "g[aâoôuù]|g[^aâoôeéèêëiouùng]", RegexOptions.IgnoreCase)
            While m.Success
                ' doigt leaves the routine's loop for this word entirely.
                If mot = "doigt" Then
                    Continue For
                End If
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch
            End While

            ' gu before a front vowel is coloured as two letters, e.g. 0-1 of guerre.
            m = Regex.Match(mot, "gu[eéèêëiîï]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
            m = Regex.Match(mot, "gg", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
            ' For words starting with second the first c is coloured.
            m = Regex.Match(mot, "c", RegexOptions.IgnoreCase)
            If m.Success Then
                If Mid(mot, 1, 6) = "second" Then
                    colorier(m.Index + placeMots(i) + depart, 1, couleur)
                End If
            End If

            m = Regex.Match(mot, "g\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If liste_Gfinal.Contains(mot) Then
                    colorier(m.Index + placeMots(i) + depart, 1, couleur)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours j-type letters: every j, g before a front vowel or y, and ge before a back vowel as
    ''' two letters, e.g. 3-4 of mangeons.
    ''' </summary>
    Sub traitementJ(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "g[eéèêëiïîy]|j", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, "ge[aâoôuù]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours l letters: a word-initial l, l between non-l letters and at the end unless it
    ''' follows ai, ei or ui, the l of uil, ll after a letter other than i, and the ll of grill,
    ''' ville and villes.
    ''' </summary>
    Sub traitementL(ByVal couleur As System.Drawing.Color)
        Dim mot, c As String
        For i = 0 To UBound(mots)
            mot = mots(i)

            m = Regex.Match(mot, "\bl", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End If

            ' The match begins one letter before the l, hence + 1 when colouring.
            m = Regex.Match(mot, "[^l]l[^l]", RegexOptions.IgnoreCase)
            While m.Success
                ' Mid(mot, Index, 2) gives the two letters before the l; ai, ei or ui there leave
                ' the l to the il routines.
                If m.Index >= 2 Then
                    c = Mid(mot, m.Index, 2)
                    If c = "ai" Or c = "ei" Or c = "ui" Then
                        m = m.NextMatch()
                        Continue While
                    End If
                End If
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' uil not after o or e and before a letter other than l: + 3 colours the l.
            m = Regex.Match(mot, "[^oe]uil[^l]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 3 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch
            End While

            m = Regex.Match(mot, "ill", RegexOptions.IgnoreCase)
            While m.Success
                ' The double negation reduces to: mot is grill, ville or villes; only these get
                ' the ll after i coloured.
                If Not (mot <> "grill" And mot <> "ville" And mot <> "villes") Then
                    colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
                End If
                m = m.NextMatch
            End While

            ' ll after a letter other than i: + 1 colours both, e.g. 2-3 of belle.
            m = Regex.Match(mot, "[^i]ll", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While

            m = Regex.Match(mot, "[^l]l\b", RegexOptions.IgnoreCase)
            While m.Success
                ' A final l with ai, ei or ui before it is skipped: soleil gets nothing, ciel
                ' colours letter 3.
                If m.Index >= 1 Then
                    c = Mid(mot, m.Index, 2)
                    If c = "ai" Or c = "ei" Or c = "ui" Then
                        m = m.NextMatch()
                        Continue While
                    End If
                End If
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

        Next
    End Sub

    ''' <summary>
    ''' Colours gn as two letters, e.g. 3-4 of montagne; stagnant, diagnostic, agnostique and their
    ''' plurals get nothing.
    ''' </summary>
    Sub traitementGN(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "gn", RegexOptions.IgnoreCase)
            While m.Success
                If mot = "stagnant" Or mot = "diagnostic" Or mot = "agnostique" _
                    Or mot = "stagnants" Or mot = "diagnostics" Or mot = "agnostiques" Then
                    Exit While
                End If
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours p before a letter other than h or p, and pp as two letters.
    ''' </summary>
    Sub traitementP(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "p[^hp]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, "pp", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
        Next
    End Sub

    ''' <summary>
    ''' Colours m letters: a word-initial m before a vowel, m between vowels or after a vowel at the
    ''' end, mm as two letters, and m after a consonant.
    ''' </summary>
    Sub traitementM(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)

            m = Regex.Match(mot, "\bm[aâàeéèêiîïoôuùûy]", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End If

            ' The match starts at the vowel before m, hence + 1.
            m = Regex.Match(mot, "[aâàeéèêiîïoôuùûy]m[aâàeéèêiîïoôuùûy]|[aâàeéèêiîïoôuùûy]m\b", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, "mm", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch()
            End While
            m = Regex.Match(mot, "[bcdfghjklnpqrstvwxz]m", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

        Next
    End Sub

    ''' <summary>
    ''' Colours n letters; the word n is coloured alone, other words go through the patterns below.
    ''' </summary>
    Sub traitementN(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)

            m = Regex.Match(mot, "\bn\b", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
            Else
                m = Regex.Match(mot, "\bn[aâàeéèêiîïoôuùûœy]", RegexOptions.IgnoreCase)
                If m.Success Then
                    colorier(m.Index + placeMots(i) + depart, 1, couleur)
                End If

                ' n between vowels: + 1 skips the leading vowel.
                m = Regex.Match(mot, "[aàâeéèêiîïoôuùûy]n[aàâeéèêiîïoôuùûœy]", RegexOptions.IgnoreCase)
                While m.Success
                    colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                    m = m.NextMatch()
                End While
                m = Regex.Match(mot, "nn", RegexOptions.IgnoreCase)
                While m.Success
                    colorier(m.Index + placeMots(i) + depart, 2, couleur)
                    m = m.NextMatch
                End While
                ' The n of mn, at + 1.
                m = Regex.Match(mot, "mn", RegexOptions.IgnoreCase)
                While m.Success
                    colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                    m = m.NextMatch
                End While
                ' n after a consonant other than g, m or n, at + 1.
                m = Regex.Match(mot, "[bcdfhjklpqrstvwxz]n", RegexOptions.IgnoreCase)
                While m.Success
                    colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                    m = m.NextMatch
                End While
                ' The n of nh before a vowel.
                m = Regex.Match(mot, "nh[aàâeéèêiîïoôuùûœy]", RegexOptions.IgnoreCase)
                While m.Success
                    colorier(m.Index + placeMots(i) + depart, 1, couleur)
                    m = m.NextMatch
                End While
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours r letters: r before a vowel or a consonant, the rr groups, and a final r unless it
    ''' ends an er that is not in list_er.
    ''' </summary>
    Sub traitementR(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "r[aàâeéêèëiîïoöôuùûüy]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, "r[bcdfghjklmnpqstvwxz]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            ' + 2 colours the second r of err; the first r already belongs to the previous
            ' pattern.
            m = Regex.Match(mot, "err", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 2 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch
            End While
            ' rr not after e: + 1 colours both letters.
            m = Regex.Match(mot, "[^e]rr", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
            m = Regex.Match(mot, "r\b", RegexOptions.IgnoreCase)
            If m.Success Then
                ' A final r after e is left for non-listed words such as parler; hiver keeps its
                ' r.
                If m.Index > 0 Then
                    If Mid(mot, m.Index, 1) = "e" And Not list_er.Contains(mot) Then
                        Continue For
                    End If
                End If

                ' monsieur and messieurs never get their final r coloured.
                If mot <> "monsieur" And mot <> "Monsieur" And mot <> "messieurs" Then
                    colorier(m.Index + placeMots(i) + depart, 1, couleur)
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours t letters: initial ts and tw, the t of th, t before a vowel or consonant, tt groups,
    ''' ti where it keeps a t sound, and a final t only for liste_Tfinal or ct/pt words outside the
    ''' exclusions. Words containing facétie, balbutie, idiotie or initie are skipped. The ti rules
    ''' are the counterpart of those in traitementS.
    ''' </summary>
    Sub traitementT(ByVal couleur As System.Drawing.Color)
        Dim mot, c, cc As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "facétie|balbutie|idiotie|initie", RegexOptions.IgnoreCase)
            If m.Success Then
                Continue For
            End If
            m = Regex.Match(mot, "\bts|\btw", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End If
            ' The t of th, e.g. letter 0 of théâtre.
            m = Regex.Match(mot, "th", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, "t[aàâeéêèëîïoöôuùûüy]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' Each ti is checked; reaching etape colours its t.
            m = Regex.Match(mot, "ti", RegexOptions.IgnoreCase)
            'cas "action", "sauvegarde"
            While m.Success
                ' aplatie, aplaties, abrutie and abruties go straight to etape.
                If Not (mot = "aplatie" Or mot = "aplaties" Or mot = "abruties" Or mot = "abrutie") Then
                    ' nuptial and quotien keep their ti for traitementS.
                    m2 = Regex.Match(mot, "nuptial", RegexOptions.IgnoreCase)
                    If m2.Success Then
                        m = m.NextMatch()
                        Continue While
                    End If
                    m2 = Regex.Match(mot, "quotien", RegexOptions.IgnoreCase)
                    If m2.Success Then
                        m = m.NextMatch()
                        Continue While
                    End If

                    ' Mid(mot, Index + 3, 2) is the pair after ti.
                    If m.Index < mot.Length - 3 Then
                        c = Mid(mot, m.Index + 3, 2)
                        If c = "on" Then
                            ' ti + on is coloured only after s, as in question; nation is skipped.
                            If m.Index > 0 Then
                                cc = Mid(mot, m.Index, 1)
                                If cc <> "s" Then 'exclure "question"
                                    m = m.NextMatch()
                                    Continue While
                                Else
                                    GoTo etape
                                End If
                            End If
                            'cas "motion"
                        ElseIf c = "el" Or c = "eu" Then
                            ' ti + el or eu is skipped, as in essentiel.
                            m = m.NextMatch()
                            Continue While
                        ElseIf c = "er" Then
                            ' ti + er is coloured.
                            GoTo etape
                            ' registration'
                        End If
                    End If
                    ' ti not at the start, followed by e: the letter before it decides.
                    If m.Index <= mot.Length - 2 And m.Index > 0 Then
                        c = Mid(mot, m.Index + 3, 1)
                        If c = "e" Then
                            cc = Mid(mot, m.Index, 1)
                            'garder coupure vocalique pour "amitie" "fertilite", mais "ratio"
                            If cc = "a" Or cc = "c" Or cc = "p" Or (cc = "é" And m.Index = mot.Length - 3) Then
                                ' After a, c or p, or after é when the word ends in tie, the t is
                                ' left to traitementS.
                                m = m.NextMatch()
                                Continue While
                            End If
                            If m.Index > 1 Then
                                c = Mid(mot, m.Index, 1)
                                cc = Mid(mot, m.Index - 1, 1)
                                ' A u or i before ti that does not follow a or o also skips the t.
                                If (c = "u" Or c = "i") And (cc <> "a" And cc <> "o") Then
                                    m = m.NextMatch()
                                    Continue While
                                End If
                            End If
                        End If
                    End If
                End If
etape:
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            ' t before a consonant.
            m = Regex.Match(mot, "t[bcdfgjklmnpqrvwxz]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While
            ' + 2 colours the second t of ett.
            m = Regex.Match(mot, "ett", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 2 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch
            End While
            ' tt not after e: + 1 colours both.
            m = Regex.Match(mot, "[^e]tt", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
                m = m.NextMatch
            End While
            ' A final t or ts not after c or p: non-listed words leave the loop, so the later
            ' steps don't run; listed words get the t coloured.
            m = Regex.Match(mot, "[^cp]t\b|[^cp]ts\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If Not liste_Tfinal.Contains(mot) Then
                    Continue For
                End If
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
            End If
            ' A final ct or pt: the t is coloured except for instinct and liste_ECTfinal words.
            m = Regex.Match(mot, "[cp]t\b", RegexOptions.IgnoreCase)
            If m.Success Then
                If mot = "instinct" Then
                    Continue For
                End If
                If liste_ECTfinal.Contains(mot) Then
                    Continue For
                End If
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
            End If
            m = Regex.Match(mot, "\bt\b", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colours every v, and the initial w of words starting with wagon.
    ''' </summary>
    Sub traitementV(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "v", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, "\bwagon", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Colours z-type letters: s between vowels, s in a vowel-sh-vowel group, the s of ansi, z
    ''' before a letter, zz, the x of six and dix, the x of xiè and the z of gaz and fez.
    ''' </summary>
    Sub traitementZ(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        Dim REGEX2 As String = "ansi"

        For i = 0 To UBound(mots)
            mot = mots(i)

            ' + 1 skips the leading vowel: maison colours letter 3.
            m = Regex.Match(mot, "[aeéèêiîïoôuùûy]s[aeéèêiîïoôuùûy]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, "[aeéèêiîïoôuùûy]sh[aeéèêiîïoôuùûy]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 1 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' ansi: + 2 colours the s.
            m = Regex.Match(mot, REGEX2, RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + 2 + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            m = Regex.Match(mot, "z[a-zéèêïîôùûy]", RegexOptions.IgnoreCase)
            While m.Success
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
                m = m.NextMatch()
            End While

            ' Only the first zz is used, two letters.
            m = Regex.Match(mot, "zz", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 2, couleur)
            End If

            ' A word starting with six or dix: + 2 colours the x.
            m = Regex.Match(mot, "\bsix|\bdix", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 2 + placeMots(i) + depart, 1, couleur)
            End If

            ' The x of xiè: deuxième colours letter 3.
            m = Regex.Match(mot, "xiè", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + placeMots(i) + depart, 1, couleur)
            End If

            ' The words gaz and fez: + 2 colours the z.
            m = Regex.Match(mot, "\bgaz\b|\bfez\b", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 2 + placeMots(i) + depart, 1, couleur)
            End If

        Next
    End Sub

    ''' <summary>
    ''' Colours the ng of a final ing: + 1 skips the i, so parking colours 5-6.
    ''' </summary>
    Sub traitementIng(ByVal couleur As System.Drawing.Color)
        Dim mot As String
        For i = 0 To UBound(mots)
            mot = mots(i)
            m = Regex.Match(mot, "ing\b", RegexOptions.IgnoreCase)
            If m.Success Then
                colorier(m.Index + 1 + placeMots(i) + depart, 2, couleur)
            End If
        Next
    End Sub

    'colorie un morceau de mot
    Sub colorier(debut As Integer, tailleson As Integer, ByVal couleur As System.Drawing.Color)
        ' ToOle turns the .NET colour into the OLE integer that Word's font and shading colour
        ' properties take.
        Dim color1 As Integer = System.Drawing.ColorTranslator.ToOle(couleur)
        Dim d As Word.Document
        Dim r As Word.Range

        d = Globals.ThisAddIn.Application.ActiveDocument
        ' debut is an absolute document position; the range covers tailleson characters from
        ' there.
        r = d.Range(debut, debut + tailleson)

        ' PhonemeGras and PhonemeSouligne combine into four cases: bold, underline, both, or
        ' neither.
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

        ' PhonemeCoul chooses font colour; otherwise the same colour shades the background of the
        ' range.
        If VariablesGlobales.PhonemeCoul Then
            r.Font.Color = color1
        Else
            r.Shading.BackgroundPatternColor = color1
        End If
        ' Drops the reference to the Range object.
        r = Nothing
    End Sub

    'colorie morceaux de mot
    Sub colorierMuette(debut As Integer, tailleson As Integer, ByVal couleur As System.Drawing.Color)
        Dim color1 As Integer = System.Drawing.ColorTranslator.ToOle(couleur)
        Dim d As Word.Document
        Dim r As Word.Range

        d = Globals.ThisAddIn.Application.ActiveDocument
        r = d.Range(debut, debut + tailleson)
        ' Silent letters only get font colour, regardless of the bold, underline and shading
        ' flags.
        r.Font.Color = color1
    End Sub

    Sub colorierMuetteG(debut As Integer, tailleson As Integer, ByVal couleur As System.Drawing.Color)
        Dim color1 As Integer = System.Drawing.ColorTranslator.ToOle(couleur)
        Dim d As Word.Document
        Dim r As Word.Range

        d = Globals.ThisAddIn.Application.ActiveDocument
        r = d.Range(debut, debut + tailleson)
        ' Only underline is set on the range.
        r.Font.Underline = True
    End Sub

End Module
