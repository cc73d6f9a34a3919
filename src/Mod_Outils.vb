' Shared helpers for the rest of the program: they build configuration file paths from the program
' root name and language, turn language codes into display names, split file paths, swap decimal
' separators, check numbers typed into text boxes, format values in the user's chosen units, and
' read and write the steel sheeting database text file. Input checks pass text through TraiteReal
' before IsNumeric and CDbl, and ChargerBaseBacs does the same for every number it reads.
' Formatting goes from the five-argument GetStringInUnit, which looks up digit counts for the
' selected unit, to the six-argument one, which divides by the unit factor and asks
' GetFormatSignificatif for a pattern. The module reads shared globals such as RepLogiciel,
' InfoLogiciel, the ind* unit indexes and their tables, tabStructures and BacsAcier. SaveBaseBacs
' writes the '#BLOC' layout that ChargerBaseBacs parses back.
Imports DRATATIA.Mod_Declarations
Imports DRATATIA.Mod_AccesFichiers

Module Mod_Outils

    'Gestion des fichiers Config    
    Function GetFileLNGNameConfig() As String
        ' Main language file: the Config folder, then Racine, an underscore and the current
        ' language code, so root App with language FR gives Config\App_FR.LNG. RechercheLangue
        ' lists the codes whose files follow this pattern.
        Return RepLogiciel.Config & "\" & InfoLogiciel.Racine & "_" & InfoLogiciel.Langue & ".LNG"
    End Function

    Function GetHelpFileNameConfig(Abb As String) As String
        ' Help file for a given language code; note the space before Help, so root App and code EN
        ' give Config\App Help_EN.chm.
        Return RepLogiciel.Config & "\" & InfoLogiciel.Racine & " Help_" & Abb & ".chm"
    End Function

    Function GetNoteLNGNameConfig() As String
        ' Note language files carry an _NDC_ infix and are chosen by LangueNote, a setting held
        ' apart from the interface language Langue, so this path and the one from
        ' GetFileLNGNameConfig can name different languages.
        Return RepLogiciel.Config & "\" & InfoLogiciel.Racine & "_NDC_" & InfoLogiciel.LangueNote & ".LNG"
    End Function

    Function GetNoteLNGFromLangue(ByVal LangueNote As String) As String
        ' Same layout as GetNoteLNGNameConfig, built from the code passed in instead of the
        ' current InfoLogiciel.LangueNote.
        Return RepLogiciel.Config & "\" & InfoLogiciel.Racine & "_NDC_" & LangueNote & ".LNG"
    End Function

    ''' <summary>
    ''' Each language's name written in that language itself; any code other than the five listed
    ''' returns an empty string.
    ''' </summary>
    Function GetLanguageFromAbbr(ByVal Abbr As String) As String
        Dim Valeur As String

        Valeur = ""
        Select Case Abbr
            Case "EN"
                Valeur = "English"
            Case "FR"
                Valeur = "Français"
            Case "DE"
                Valeur = "Deutsch"
            Case "IT"
                Valeur = "Italiano"
            Case "ES"
                Valeur = "Español"
        End Select

        Return Valeur
    End Function

    ''' <summary>
    ''' Abbr is the language to name and Langue the language to name it in: ("DE", "FR") gives
    ''' allemand. For IT and ES as Langue the native names are returned instead, and an unknown
    ''' Langue or Abbr gives an empty string.
    ''' </summary>
    Function GetLanguageFromAbbr(ByVal Abbr As String, ByVal Langue As String) As String
        Dim Valeur As String

        Valeur = ""
        Select Case Langue
            Case "EN"
                Select Case Abbr
                    Case "EN"
                        Valeur = "English"
                    Case "FR"
                        Valeur = "French"
                    Case "DE"
                        Valeur = "German"
                    Case "IT"
                        Valeur = "Italian"
                    Case "ES"
                        Valeur = "Spanish"
                End Select
            Case "FR"
                Select Case Abbr
                    Case "EN"
                        Valeur = "anglais"
                    Case "FR"
                        Valeur = "français"
                    Case "DE"
                        Valeur = "allemand"
                    Case "IT"
                        Valeur = "italien"
                    Case "ES"
                        Valeur = "espagnol"
                End Select
            Case "DE"
                Select Case Abbr
                    Case "EN"
                        Valeur = "Englisch"
                    Case "FR"
                        Valeur = "Franzosisch"
                    Case "DE"
                        Valeur = "Deutsch"
                    Case "IT"
                        Valeur = "Italienisch"
                    Case "ES"
                        Valeur = "Spanisch"
                End Select
            Case "IT", "ES"
                Select Case Abbr
                    Case "EN"
                        Valeur = "English"
                    Case "FR"
                        Valeur = "Français"
                    Case "DE"
                        Valeur = "Deutsch"
                    Case "IT"
                        Valeur = "Italiano"
                    Case "ES"
                        Valeur = "Español"
                End Select
        End Select

        Return Valeur
    End Function

    ''' <summary>
    ''' Reports an internal error through the main form: the message array holds the routine name,
    ''' the description and a fixed line asking the user to contact support. Origine is passed on
    ''' separately, and the first argument False is forwarded unchanged to AfficheMessageBug.
    ''' </summary>
    Sub GestionErreursDRATATIA(ByVal Origine As String, ByVal Routine As String, ByVal Description As String)
        Dim tabErreur(2) As String

        tabErreur(0) = Routine
        tabErreur(1) = Description
        tabErreur(2) = "Please do contact DRATATIA support"

        Frm_Main.AfficheMessageBug(False, Origine, tabErreur)
    End Sub

    ''' <summary>
    ''' Returns the folder part including its trailing backslash (or platform separator), or ""
    ''' when there is none: "C:\a\b.txt" gives "C:\a\". The loop steps i past it, hence i + 1.
    ''' </summary>
    Function Repertoire(ByVal NomFile As String) As String
        Dim i As Integer
        Dim FinRep, n As Integer
        Dim TrouveRep As Boolean

        ' Mid is 1-based, so the scan starts at position n, the last character, and moves left; an
        ' empty name skips the loop and gives an empty result, and a name ending in a separator is
        ' returned whole.
        n = Len(NomFile)
        TrouveRep = False
        i = n
        While Not TrouveRep And i > 0
            If Mid(NomFile, i, 1) = "\" Or Mid(NomFile, i, 1) = IO.Path.DirectorySeparatorChar Then
                TrouveRep = True
            End If
            i -= 1
        End While
        If TrouveRep Then
            Return Mid(NomFile, 1, i + 1)
        Else
            Return ""
        End If

    End Function

    ''' <summary>
    ''' File name after the last separator, or the whole input when there is none: C:\a\b.txt gives
    ''' b.txt. The local Repertoire receives the folder part and is discarded; inside this body it
    ''' hides the function of the same name.
    ''' </summary>
    Function NomFichierSeul(ByVal NomComplet As String) As String
        Dim Repertoire As String
        Dim Fichier As String

        DecomposeChemin(NomComplet, Repertoire, Fichier)
        Return Fichier

    End Function

    ''' <summary>
    ''' Splits at the separator found by LastSlash. Unlike Repertoire, the folder part excludes the
    ''' separator: C:\a\b.txt gives C:\a and b.txt, C:\a\ gives C:\a and an empty file name, and a
    ''' bare name gives an empty folder.
    ''' </summary>
    Sub DecomposeChemin(ByVal NomChemin As String, ByRef Repertoire As String, ByRef Fichier As String)
        Dim index As Integer

        index = LastSlash(NomChemin)
        If index >= 0 Then
            Repertoire = NomChemin.Substring(0, index)
            Fichier = NomChemin.Substring(index + 1)
        Else
            Repertoire = ""
            Fichier = NomChemin
        End If

    End Sub

    ''' <summary>
    ''' 0-based index of the last backslash or platform separator ("/" under Mono on Linux), or -1
    ''' when there is none or the string is empty.
    ''' </summary>
    Function LastSlash(ByVal NomChemin As String) As Integer
        Dim i As Integer
        Dim TrouveSlash As Boolean

        i = NomChemin.Length
        TrouveSlash = False
        While Not TrouveSlash And i > 0
            ' Decrementing before the test keeps i inside 0..Length-1, and on a match the loop
            ' exits with i still on the separator, so the result needs no adjustment, unlike the i
            ' + 1 in Repertoire.
            i = i - 1
            If NomChemin.Substring(i, 1) = "\" Or NomChemin.Substring(i, 1) = IO.Path.DirectorySeparatorChar Then
                TrouveSlash = True
            End If
        End While

        If TrouveSlash Then
            Return i
        Else
            Return -1
        End If


    End Function

    Function TraiteReal(ByVal Chaine As String) As String
        '==================================================================
        ' Routine           : TraiteReal
        '
        '==================================================================
        ' Input  - Chaine   : Chaine of caractère
        '
        ' Description       : Remplace le premier séparateur décimal de la
        '                     Chaine passée en entrée par le SepDecimal
        '                     utilisé par Visual BASIC.
        '==================================================================

        If MyConst.SEPDECIMAL = "," Then
            Dim index As Integer

            ' InStr is 1-based with 0 meaning not found, matching the 1-based Mid statement that
            ' overwrites one character in place. Only the first point changes: with SEPDECIMAL ","
            ' the text 1.234.5 becomes 1,234.5. Chaine is ByVal, so only the return value carries
            ' the change.
            index = InStr(Chaine, ".")
            If index > 0 Then
                Mid(Chaine, index, 1) = ","
            End If
        ElseIf MyConst.SEPDECIMAL = "." Then
            Dim index As Integer

            ' Mirror case: with SEPDECIMAL "." the first comma becomes a point, so 2,5 gives 2.5
            ' and 1,000.5 gives 1.000.5. When SEPDECIMAL is neither character the input is
            ' returned as it came.
            index = InStr(Chaine, ",")
            If index > 0 Then
                Mid(Chaine, index, 1) = "."
            End If
        End If

        TraiteReal = Chaine

    End Function

    Sub RechercheLangue(ByVal RepRec As String, ByVal Racine As String, ByRef tabLangue As List(Of String), ByRef tabAbbrege As List(Of String))
        '==================================================================
        ' Routine           : RechercheLangue
        '
        '==================================================================
        ' Description       : Recherche les langues disponibles d'après
        '                     les fichiers .LNG du répertoire
        '==================================================================

        Dim ListFichier() As String
        Dim Langue, Abb, Res As String
        Dim ind As Integer

        ' Both lists are emptied first, so on return they hold only what this scan found.
        tabAbbrege.Clear()
        tabLangue.Clear()

        ' Res is compared with the full paths GetFiles returns, which start with RepRec as passed and
        ' the platform separator ("/" under Mono on Linux). A RepRec ending in a separator would
        ' double it in Res and match nothing. Note files named "_NDC_XX.LNG" have a different prefix
        ' and are not listed.
        Res = RepRec & IO.Path.DirectorySeparatorChar & Racine
        ListFichier = System.IO.Directory.GetFiles(RepRec, "*.LNG")
        For Each Fichier As String In ListFichier
            ' ind is the 0-based position of the extension in the full path, found without regard
            ' to case, so a lower-case .lng file is handled the same way.
            ind = Fichier.IndexOf(".LNG", StringComparison.OrdinalIgnoreCase)
            ' Two-letter codes follow an underscore: for ...\App_FR.LNG the character three places
            ' before the dot is "_", Abb is FR and the prefix is ...\App. Otherwise a
            ' one-character code is assumed and the prefix stops two characters before the dot.
            If Fichier.Substring(ind - 3, 1) = "_" Then
                Abb = Fichier.Substring(ind - 2, 2)
                Langue = Fichier.Substring(0, ind - 3)
            Else
                Abb = Fichier.Substring(ind - 1, 1)
                Langue = Fichier.Substring(0, ind - 2)
            End If
            ' Files whose prefix differs, such as those of another root in the same folder, are
            ' skipped.
            If Langue = Res Then
                tabAbbrege.Add(Abb)
                ' A code with no Case below is still added to tabAbbrege but gets no name, so the
                ' two lists can differ in length until the rebuild after sorting.
                Select Case Abb
                    Case "EN"
                        tabLangue.Add("English")
                    Case "FR"
                        tabLangue.Add("Français")
                    Case "ES"
                        tabLangue.Add("Espanol")
                    Case "IT"
                        tabLangue.Add("Italiano")
                    Case "DE"
                        tabLangue.Add("Deutsch")
                    Case "CZ"
                        tabLangue.Add("Czech")
                    Case "NL"
                        tabLangue.Add("Dutch")
                    Case "EE"
                        tabLangue.Add("Estonian")
                    Case "GR"
                        tabLangue.Add("Greek")
                    Case "HU"
                        tabLangue.Add("Hungarian")
                    Case "LT"
                        tabLangue.Add("Lithuanian")
                    Case "PL"
                        tabLangue.Add("Polish")
                    Case "PT"
                        tabLangue.Add("Portuguese")
                    Case "RO"
                        tabLangue.Add("Romanian")
                    Case "SI"
                        tabLangue.Add("Slovenian")
                    Case "ES"
                        tabLangue.Add("Spanish")
                    Case "SE"
                        tabLangue.Add("Swedish")
                End Select

            End If
        Next

        ' Sorting by display name and then rebuilding tabAbbrege from the sorted names keeps both
        ' lists index-aligned: tabLangue(k) is the name of tabAbbrege(k). Codes without a name in
        ' the first Select are dropped by this rebuild, and names map back through the second
        ' Select, so a new language has to be added to both.
        tabLangue.Sort()

        tabAbbrege.Clear()
        ' Abb is reused here as the loop variable over display names, not codes.
        For Each Abb In tabLangue
            Select Case Abb
                Case "English"
                    tabAbbrege.Add("EN")
                Case "Français"
                    tabAbbrege.Add("FR")
                Case "Espanol"
                    tabAbbrege.Add("ES")
                Case "Italiano"
                    tabAbbrege.Add("IT")
                Case "Deutsch"
                    tabAbbrege.Add("DE")
                Case "Czech"
                    tabAbbrege.Add("CZ")
                Case "Dutch"
                    tabAbbrege.Add("NL")
                Case "Estonian"
                    tabAbbrege.Add("EE")
                Case "Greek"
                    tabAbbrege.Add("GR")
                Case "Hungarian"
                    tabAbbrege.Add("HU")
                Case "Lithuanian"
                    tabAbbrege.Add("LT")
                Case "Polish"
                    tabAbbrege.Add("PL")
                Case "Portuguese"
                    tabAbbrege.Add("PT")
                Case "Romanian"
                    tabAbbrege.Add("RO")
                Case "Slovenian"
                    tabAbbrege.Add("SI")
                Case "Spanish"
                    tabAbbrege.Add("ES")
                Case "Swedish"
                    tabAbbrege.Add("SE")

            End Select
        Next

    End Sub

    Function RemplaceDollar(ByVal Chaine As String, ByVal Argument1 As String) As String
        '==================================================================
        ' Routine           : RemplaceDollar
        '
        '==================================================================
        ' Description       : Remplace la première occurence du caractère
        '                     $ par l'Argument 1
        '==================================================================

        Dim newChaine As String
        Dim index As Integer

        newChaine = ""
        ' InStr is 1-based, so for a $ at position p the text before it is Substring(0, p - 1) and
        ' the text after it starts at 0-based index p, skipping the $: "Width $ m" with 12 gives
        ' "Width 12 m". Later $ signs stay, so several arguments can be filled by calling this
        ' once per argument, left to right.
        index = InStr(Chaine, "$")
        If index > 0 Then
            newChaine = Chaine.Substring(0, index - 1) & Argument1 & Chaine.Substring(index)
            RemplaceDollar = newChaine
        Else
            RemplaceDollar = Chaine
        End If

    End Function

    ''' <summary>
    ''' Turns a "|"-separated string into list lines, each prefixed with "- ": a|b|c gives "- a", "-
    ''' b", "- c". The array is always replaced, so whatever the caller's array held is lost.
    ''' </summary>
    Sub RecupereDetailInfo(ByVal Code As String, ByRef DetailInfo() As String)
        '==================================================================
        ' Routine           : RecupereDetailInfo
        '
        '==================================================================
        '
        ' Description       : Extrait les lignes du .txt associée à la
        '                     note 
        '==================================================================

        Dim indMax As Integer
        Dim index As Integer
        Dim NotFinished As Boolean

        ' indMax is the index of the last filled slot, starting at -1; the first ReDim creates a
        ' one-element array and each later ReDim Preserve adds one slot.
        indMax = -1
        index = Code.IndexOf("|")
        If index >= 0 Then
            NotFinished = True
            indMax += 1
            If indMax = 0 Then
                ReDim DetailInfo(indMax)
            Else
                ReDim Preserve DetailInfo(indMax)
            End If
            DetailInfo(indMax) = "- " & Code.Substring(0, index)
            ' Code is a ByVal parameter, so cutting it down here leaves the caller's string as it
            ' was.
            Code = Code.Substring(index + 1)
            While NotFinished
                index = Code.IndexOf("|")
                If index >= 0 Then
                    indMax += 1
                    If indMax = 0 Then
                        ReDim DetailInfo(indMax)
                    Else
                        ReDim Preserve DetailInfo(indMax)
                    End If
                    DetailInfo(indMax) = "- " & Code.Substring(0, index)
                    Code = Code.Substring(index + 1)
                Else
                    NotFinished = False
                End If
            End While
        End If
        ' The text after the last "|", or all of Code when there is none, always becomes the final
        ' line: a string without "|" gives one element, an empty string gives "- " alone, and a
        ' trailing "|" gives a final "- ".
        indMax += 1
        If indMax = 0 Then
            ReDim DetailInfo(indMax)
        Else
            ReDim Preserve DetailInfo(indMax)
        End If
        DetailInfo(indMax) = "- " & Code

    End Sub


    ''' <summary>
    ''' True only when the user clicks OK; Cancel or closing the box gives False. The box title is
    ''' the program title from InfoLogiciel.
    ''' </summary>
    Function DemandeConfirmation(ByVal Message As String) As Boolean
        Dim dial As DialogResult
        Dim res As Boolean
        dial = MessageBox.Show(Message, InfoLogiciel.Titre, MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
        If dial = DialogResult.OK Then
            res = True
        Else
            res = False
        End If

        Return res
    End Function

    ''' <summary>
    ''' Returns the raw DialogResult so the caller can tell Yes, No and Cancel apart; closing the
    ''' box with its window button is reported as Cancel.
    ''' </summary>
    Function DemandeConfirmationYesNoCancel(ByVal Message As String) As DialogResult
        Dim dial As DialogResult

        dial = MessageBox.Show(Message, InfoLogiciel.Titre, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)

        Return dial
    End Function

    ''' <summary>
    ''' Information box with one OK button and the program title; UserWarning below differs only in
    ''' its exclamation icon.
    ''' </summary>
    Sub UserInformation(ByVal Message As String)
        MessageBox.Show(Message, InfoLogiciel.Titre, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Sub UserWarning(ByVal Message As String)
        MessageBox.Show(Message, InfoLogiciel.Titre, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End Sub

    ''' <summary>
    ''' Finds the first label of the form "prefix n", n = 1, 2, ..., not yet used by a structure of
    ''' the same type; the prefix comes from BlocCourant for the BRIDGE or BUILDING key. If the
    ''' prefix is P and a bridge already has label "p 1 " (any case, with spaces), a new bridge gets
    ''' "P 2", while a building labelled "P 1" does not block it.
    ''' </summary>
    Function GetTitleForNewStructure(ByVal Type As Enu_TypeStructure) As String
        '==================================================================
        ' Routine           : GetTitleForNewStructure
        '
        '==================================================================
        ' Description       : Retourne un libellé non encore utilisé pour
        '                     une nouvelle structure
        '==================================================================

        Dim Res As Boolean
        Dim CibleID, CibleLabel As String
        Dim ind, Suffixe As Integer

        Suffixe = 1
        Res = False

        Select Case Type
            Case Enu_TypeStructure.Bridge
                CibleID = BlocCourant("BRIDGE")
            Case Enu_TypeStructure.Building
                CibleID = BlocCourant("BUILDING")
        End Select


        ' The search always ends, since tabStructures is finite and each pass tries a higher
        ' suffix. Suffixe is raised after the test, but CibleLabel keeps the label that was found
        ' free.
        While Not Res
            CibleLabel = CibleID & " " & Suffixe.ToString()
            ind = -1
            Dim Trouve As Boolean
            Trouve = False
            While ind < tabStructures.Count - 1 And Not Trouve
                ind += 1
                ' Case is ignored and stored labels are trimmed before comparing; the inner loop
                ' stops at the first clash.
                Trouve = ((CibleLabel.ToUpper = tabStructures.Item(ind).IDLabel.ToUpper.Trim) And (tabStructures.Item(ind).Type = Type))
            End While
            Res = Not Trouve
            Suffixe += 1
        End While

        Return CibleLabel

    End Function


    ''' <summary>
    ''' Kinds of values that GetStringInUnit and GetkUnit convert and label. Members from GWP2 to
    ''' EXP_ENERG also serve as offsets into tabUnit (GWP2 is tabUnit(0), ODP tabUnit(1), EXP_ENERG
    ''' tabUnit(23)), so inserting or moving a member in that range changes which unit text each one
    ''' shows.
    ''' </summary>
    Enum Enu_TypeVariable
        Consommation
        Dimension
        DimensionMM
        Distance
        Longueur
        Masse
        MasseVolumique
        Pourcentage
        Surface
        SansDimension
        Volume
        PEC
        GWP
        GWP2
        ODP
        AP
        EP
        POCP
        APD_ELEM
        APD_FOSSIL
        REN_PED_EXCL_RAW
        REN_PED_RAW
        REN_PED
        NON_REN_PED_EXCL_RAW
        NON_REN_PED_RAW
        NON_REN_PED
        SEC_MAT
        REN_SEC_FUELS
        NON_REN_SEC_FUELS
        NET_WATER
        HAZARD_WASTE
        NON_HAZARD_WASTE
        RAD_WASTE
        COMP_REUSE
        MAT_RECYCL
        MAT_ENRG
        EXP_ENERG
        HeatCapacity 'J/(m3.K)
        IntHeatCapacity 'J/K
        Conductivity 'W/(m.K)

        Vitesse 'm/s
        Ventilation 'm/m2
        DegreeC
        DebitVol
        Hour
        ThermalResistance
        UValue
        Airflow
        Entier
    End Enum

    ''' <summary>
    ''' Short form: picks the significant-digit count (Scal arrays) and maximum decimals (Digit
    ''' arrays) stored for the unit the user selected for this kind of value, then hands off to the
    ''' six-argument overload. Callers format other types through that overload with explicit
    ''' counts, as SaveBaseBacs does.
    ''' </summary>
    Function GetStringInUnit(ByVal Valeur As Double, ByVal Type As Enu_TypeVariable, ByVal lUnite As Boolean, Optional ByVal lNoteCalcul As Boolean = False) As String


        Select Case Type
            Case Enu_TypeVariable.Consommation
                Return GetStringInUnit(Valeur, Type, ScalUnitConsommation(indUnitConsommation),
                                         DigitUnitConsommation(indUnitConsommation), lUnite, lNoteCalcul)
            Case Enu_TypeVariable.Distance
                Return GetStringInUnit(Valeur, Type, ScalUnitDistance(indUnitDistance),
                                         DigitUnitDistance(indUnitDistance), lUnite, lNoteCalcul)
            Case Enu_TypeVariable.Dimension
                Return GetStringInUnit(Valeur, Type, ScalUnitDimensions(indUnitDimensions),
                                         DigitUnitDimensions(indUnitDimensions), lUnite, lNoteCalcul)
            Case Enu_TypeVariable.Surface
                ' An area gets one more significant digit and twice the maximum decimals of the
                ' selected length unit, since squaring a length doubles its decimal places: 3
                ' decimals for lengths allow 6 for areas.
                Return GetStringInUnit(Valeur, Type, ScalUnitLongueur(indUnitLongueur) + 1,
                                         2 * DigitUnitLongueur(indUnitLongueur), lUnite, lNoteCalcul)
            Case Enu_TypeVariable.Longueur
                Return GetStringInUnit(Valeur, Type, ScalUnitLongueur(indUnitLongueur),
                                         DigitUnitLongueur(indUnitLongueur), lUnite, lNoteCalcul)
            Case Enu_TypeVariable.Masse
                Return GetStringInUnit(Valeur, Type, ScalUnitMasse(indUnitMasse),
                                       DigitUnitMasse(indUnitMasse), lUnite, lNoteCalcul)
            Case Enu_TypeVariable.MasseVolumique
                Return GetStringInUnit(Valeur, Type, ScalUnitDensite(indUnitDensite),
                                       DigitUnitDensite(indUnitDensite), lUnite, lNoteCalcul)

            Case Enu_TypeVariable.REN_PED_EXCL_RAW, Enu_TypeVariable.REN_PED_RAW, Enu_TypeVariable.MAT_ENRG, Enu_TypeVariable.MAT_RECYCL, _
           Enu_TypeVariable.APD_ELEM, Enu_TypeVariable.APD_FOSSIL, Enu_TypeVariable.REN_PED, Enu_TypeVariable.REN_SEC_FUELS, _
           Enu_TypeVariable.NON_REN_PED_EXCL_RAW, Enu_TypeVariable.NON_REN_PED_RAW, Enu_TypeVariable.NON_REN_SEC_FUELS, _
            Enu_TypeVariable.EXP_ENERG, _
           Enu_TypeVariable.SEC_MAT, Enu_TypeVariable.NET_WATER, Enu_TypeVariable.HAZARD_WASTE, Enu_TypeVariable.NON_HAZARD_WASTE, _
           Enu_TypeVariable.RAD_WASTE, Enu_TypeVariable.COMP_REUSE, _
           Enu_TypeVariable.MAT_ENRG, Enu_TypeVariable.EXP_ENERG, Enu_TypeVariable.NON_REN_PED, Enu_TypeVariable.GWP2, _
           Enu_TypeVariable.ODP, Enu_TypeVariable.AP, Enu_TypeVariable.EP, Enu_TypeVariable.POCP, _
           Enu_TypeVariable.GWP, Enu_TypeVariable.PEC

                ' All environmental indicators share ScalUnit(indUnit) and the Digit array indexed
                ' by indUnit; the six-argument overload then prints them with fixed two-decimal or
                ' scientific patterns, so these counts only reach GetFormatSignificatif.
                Return GetStringInUnit(Valeur, Type, ScalUnit(indUnit),
                                      DigitUnitMasse(indUnit), lUnite, lNoteCalcul)


            Case Enu_TypeVariable.HeatCapacity, Enu_TypeVariable.IntHeatCapacity, Enu_TypeVariable.Conductivity, _
                        Enu_TypeVariable.Ventilation, Enu_TypeVariable.Vitesse, Enu_TypeVariable.DegreeC, Enu_TypeVariable.Hour, _
                        Enu_TypeVariable.DebitVol, Enu_TypeVariable.ThermalResistance, Enu_TypeVariable.UValue


            ' Any type not listed above, such as DimensionMM, Pourcentage or Volume, shows a
            ' message box and returns 0, which becomes the string "0".
            Case Else
                MessageBox.Show("GetUnitInString - Error Addressage")
                Return 0

        End Select

    End Function


    ''' <summary>
    ''' Full form: converts Valeur from its stored unit to the display unit by dividing by kUnit,
    ''' formats the result and optionally appends the unit text. For Pourcentage, kUnit 0.01 makes
    ''' 0.25 display as 25 with " %"; for Surface and Volume the length factor is squared or cubed,
    ''' so with a length factor of 0.01 an area of 2.5 shows as 25000.
    ''' </summary>
    Function GetStringInUnit(ByVal Valeur As Double, ByVal Type As Enu_TypeVariable, ByVal nbSign As Integer, ByVal nbDigitMax As Integer, ByVal lUnite As Boolean, Optional ByVal lNoteCalcul As Boolean = False) As String


        Dim StrFormat, Res, ResUnit As String
        Dim kUnit As Double
        Dim ValDisp As Double
        Dim lTypeUnit As Boolean

        lTypeUnit = True

        Select Case Type
            Case Enu_TypeVariable.Consommation
                kUnit = kUnitConsommation(indUnitConsommation)
                ResUnit = " " & tabUnitConsommation(indUnitConsommation)

            Case Enu_TypeVariable.Dimension
                kUnit = kUnitDimensions(indUnitDimensions)
                ResUnit = " " & tabUnitDimensions(indUnitDimensions)

            Case Enu_TypeVariable.DimensionMM
                ' DimensionMM ignores the user's choice and always uses entry 0 of the dimension
                ' tables; SaveBaseBacs uses it so the database file does not follow the selected
                ' dimension unit.
                kUnit = kUnitDimensions(0)
                ResUnit = " " & tabUnitDimensions(0)

            Case Enu_TypeVariable.Distance
                kUnit = kUnitDistance(indUnitDistance)
                ResUnit = " " & tabUnitDistance(indUnitDistance)

            Case Enu_TypeVariable.Longueur
                kUnit = kUnitLongueur(indUnitLongueur)
                ResUnit = " " & tabUnitLongueur(indUnitLongueur)

            Case Enu_TypeVariable.Masse
                kUnit = kUnitMasse(indUnitMasse)
                ResUnit = " " & tabUnitMasse(indUnitMasse)

            Case Enu_TypeVariable.MasseVolumique
                kUnit = kUnitDensite(indUnitDensite)
                ' In calculation-note mode unit texts put the \+ and \= markers around exponents
                ' instead of a plain digit (m\+2\= rather than m2), and the density unit is the
                ' fixed kg/m\+3\= rather than the tabUnitDensite entry.
                If lNoteCalcul Then
                    ResUnit = " " & "kg/m\+3\="
                Else
                    ResUnit = " " & tabUnitDensite(indUnitDensite)
                End If

            Case Enu_TypeVariable.Pourcentage
                kUnit = 0.01
                ResUnit = " " & "%"

            Case Enu_TypeVariable.Surface
                kUnit = kUnitLongueur(indUnitLongueur) ^ 2
                If lNoteCalcul Then
                    ResUnit = " " & tabUnitLongueur(indUnitLongueur) & "\+2\="
                Else
                    ResUnit = " " & tabUnitLongueur(indUnitLongueur) & "2"
                End If

            Case Enu_TypeVariable.Volume
                kUnit = kUnitLongueur(indUnitLongueur) ^ 3
                If lNoteCalcul Then
                    ResUnit = " " & tabUnitLongueur(indUnitLongueur) & "\+3\="
                Else
                    ResUnit = " " & tabUnitLongueur(indUnitLongueur) & "3"

                End If

            Case Enu_TypeVariable.SansDimension
                kUnit = 1
                ResUnit = ""
            Case Enu_TypeVariable.PEC
                kUnit = 1
                ResUnit = " " & "GJ"
            Case Enu_TypeVariable.GWP
                kUnit = 1
                ResUnit = " " & "tCO2eq"


            Case Enu_TypeVariable.REN_PED_EXCL_RAW, Enu_TypeVariable.REN_PED_RAW, Enu_TypeVariable.MAT_ENRG, Enu_TypeVariable.MAT_RECYCL, _
                Enu_TypeVariable.APD_ELEM, Enu_TypeVariable.APD_FOSSIL, Enu_TypeVariable.REN_PED, Enu_TypeVariable.REN_SEC_FUELS, _
                Enu_TypeVariable.NON_REN_PED_EXCL_RAW, Enu_TypeVariable.NON_REN_PED_RAW, Enu_TypeVariable.NON_REN_SEC_FUELS, _
                 Enu_TypeVariable.EXP_ENERG, _
                Enu_TypeVariable.SEC_MAT, Enu_TypeVariable.NET_WATER, Enu_TypeVariable.HAZARD_WASTE, Enu_TypeVariable.NON_HAZARD_WASTE, _
                Enu_TypeVariable.RAD_WASTE, Enu_TypeVariable.COMP_REUSE, _
                Enu_TypeVariable.MAT_ENRG, Enu_TypeVariable.EXP_ENERG, Enu_TypeVariable.NON_REN_PED, Enu_TypeVariable.GWP2, _
                Enu_TypeVariable.ODP, Enu_TypeVariable.AP, Enu_TypeVariable.EP, Enu_TypeVariable.POCP


                kUnit = 1
                ' Indicator values are shown as stored, with kUnit 1; only their label is looked
                ' up in tabUnit, by offset from GWP2.
                ResUnit = " " & tabUnit(Type - Enu_TypeVariable.GWP2)


            Case Enu_TypeVariable.HeatCapacity
                kUnit = 1
                ResUnit = " " & "J/(m\+3\=.K)"

            Case Enu_TypeVariable.IntHeatCapacity
                kUnit = 1
                ResUnit = " " & "J/K"

            Case Enu_TypeVariable.Conductivity
                kUnit = 1
                ResUnit = " " & "W/(m.K)"

            Case Enu_TypeVariable.Vitesse
                kUnit = 1
                ResUnit = " " & "m/s"

            Case Enu_TypeVariable.Ventilation
                kUnit = 1
                ResUnit = " " & "m/m\+2\="

            Case Enu_TypeVariable.DegreeC
                kUnit = 1
                ResUnit = " " & "°C"

            Case Enu_TypeVariable.DebitVol
                kUnit = 1
                ResUnit = " " & "m\+3\=/(h.m\+2\=)"

            Case Enu_TypeVariable.Hour
                kUnit = 1
                ResUnit = " " & "h"

            Case Enu_TypeVariable.ThermalResistance
                kUnit = 1
                ResUnit = " " & "m\+2\=.K/W"

            Case Enu_TypeVariable.UValue
                kUnit = 1
                ResUnit = " " & "W/(m\+2\=.K)"

            Case Enu_TypeVariable.Airflow
                kUnit = 1
                ResUnit = " " & "ac/h"

            ' Entier and any other type without a case land here: no scaling, and "??" is appended
            ' when lUnite is True.
            Case Else
                kUnit = 1
                ResUnit = "??"
                lTypeUnit = False

        End Select

        ' The stored value divided by the unit factor gives the number on screen; GetkUnit returns
        ' the same factor, so an entered value multiplied by it gives the stored one.
        ValDisp = Valeur / kUnit

        ' The significant-digit pattern is computed for every type, though the indicator cases
        ' below replace it with fixed patterns.
        StrFormat = GetFormatSignificatif(ValDisp, nbSign, nbDigitMax)

        ' General quantities use the computed pattern; indicators use two decimals, and APD_ELEM,
        ' ODP, AP, EP, POCP, HAZARD_WASTE and RAD_WASTE use scientific notation with two decimals,
        ' so 0.000123 gives 1.23E-04.
        Select Case Type
            Case Enu_TypeVariable.HeatCapacity, Enu_TypeVariable.IntHeatCapacity, Enu_TypeVariable.Conductivity, _
                    Enu_TypeVariable.Ventilation, Enu_TypeVariable.Vitesse, Enu_TypeVariable.DegreeC, Enu_TypeVariable.Hour, _
                    Enu_TypeVariable.DebitVol, Enu_TypeVariable.ThermalResistance, Enu_TypeVariable.UValue, Enu_TypeVariable.Consommation, _
                    Enu_TypeVariable.Dimension, Enu_TypeVariable.DimensionMM, Enu_TypeVariable.Distance, _
                    Enu_TypeVariable.Longueur, Enu_TypeVariable.MasseVolumique, _
                    Enu_TypeVariable.Masse, Enu_TypeVariable.Pourcentage, Enu_TypeVariable.Surface, _
                    Enu_TypeVariable.SansDimension, Enu_TypeVariable.Volume, Enu_TypeVariable.PEC, Enu_TypeVariable.Airflow, _
                    Enu_TypeVariable.GWP, Enu_TypeVariable.Entier
                Res = Format(ValDisp, StrFormat)
            Case Enu_TypeVariable.REN_PED_EXCL_RAW, Enu_TypeVariable.REN_PED_RAW, _
                  Enu_TypeVariable.APD_FOSSIL, Enu_TypeVariable.REN_PED, Enu_TypeVariable.REN_SEC_FUELS, _
                 Enu_TypeVariable.NON_REN_PED_EXCL_RAW, Enu_TypeVariable.NON_REN_PED_RAW, Enu_TypeVariable.NON_REN_SEC_FUELS, _
                 Enu_TypeVariable.NON_REN_PED, Enu_TypeVariable.SEC_MAT, Enu_TypeVariable.NET_WATER

                Res = Format(ValDisp, "0.00")
            Case Enu_TypeVariable.NON_HAZARD_WASTE
                Res = Format(ValDisp, "0.00")
            Case Enu_TypeVariable.COMP_REUSE, Enu_TypeVariable.MAT_RECYCL, Enu_TypeVariable.MAT_ENRG, _
                                Enu_TypeVariable.EXP_ENERG
                Res = Format(ValDisp, "0.00")
            Case Enu_TypeVariable.APD_ELEM, Enu_TypeVariable.ODP, Enu_TypeVariable.AP, Enu_TypeVariable.EP, _
                    Enu_TypeVariable.POCP, Enu_TypeVariable.HAZARD_WASTE
                Res = Format(ValDisp, "0.00E00")
            Case Enu_TypeVariable.RAD_WASTE
                Res = Format(ValDisp, "0.00E00")
            Case Enu_TypeVariable.GWP2
                Res = Format(ValDisp, "0.00")
        End Select

        ' ResUnit already begins with a space, so lUnite True gives text such as "25 %", and False
        ' gives the bare number, as written to the database file.
        If lUnite Then
            Return Res & ResUnit
        Else
            Return Res
        End If


    End Function

    ''' <summary>
    ''' Factor between stored and displayed value for a type, matching the kUnit chosen in the
    ''' six-argument GetStringInUnit: displayed = stored / factor. Every type without a case here,
    ''' including the indicators and the thermal types, gets 1, which also matches that overload.
    ''' </summary>
    Function GetkUnit(ByVal Type As Enu_TypeVariable) As Double


        Select Case Type
            Case Enu_TypeVariable.Consommation
                Return kUnitConsommation(indUnitConsommation)

            Case Enu_TypeVariable.Dimension
                Return kUnitDimensions(indUnitDimensions)

            Case Enu_TypeVariable.DimensionMM
                Return kUnitDimensions(0)
            Case Enu_TypeVariable.Distance
                Return kUnitDistance(indUnitDistance)

            Case Enu_TypeVariable.Longueur
                Return kUnitLongueur(indUnitLongueur)

            Case Enu_TypeVariable.Masse
                Return kUnitMasse(indUnitMasse)

            Case Enu_TypeVariable.MasseVolumique
                Return kUnitDensite(indUnitDensite)

            Case Enu_TypeVariable.Pourcentage
                Return 0.01

            Case Enu_TypeVariable.Surface
                Return kUnitLongueur(indUnitLongueur) ^ 2

            Case Enu_TypeVariable.Volume
                Return kUnitLongueur(indUnitLongueur) ^ 3

            Case Enu_TypeVariable.SansDimension
                Return 1
            Case Enu_TypeVariable.PEC
                Return 1
            Case Enu_TypeVariable.GWP
                Return 1

            Case Else
                Return 1

        End Select

    End Function


    ''' <summary>
    ''' Builds a Format pattern "0." followed by n zeros, where n is the number of decimals needed
    ''' to show nbSignificatif significant digits, capped at nbDigitMax when that is not negative.
    ''' Example: 0.0456 with 3 and 4 gives floor(log10) = -2, ExpMax -1, n = 3 - (-1) = 4, pattern
    ''' 0.0000. For 1234.5 with 3 and 2, ExpMax is 4 and n is 0, so no decimals are kept.
    ''' </summary>
    Function GetFormatSignificatif(ByVal Valeur As Double, ByVal nbSignificatif As Integer, ByVal nbDigitMax As Integer) As String
        '==================================================================
        ' Routine           : GetFormatSignificatif
        '
        '==================================================================
        ' Description       : Retourne la chaîne de format d'affichage
        '                     selon le nombre de chiffres significatifs
        '                     et le nombre maximal de décimales
        '==================================================================

        Dim log, deltaExp, numLog As Double
        Dim ExpMax As Long
        Dim Resultat As String
        Dim TolVal As Double
        Dim nbDigit As Long
        Dim i As Long

        Resultat = ""
        TolVal = 0.0000000001

        Try
            ' Values within 1e-10 of zero skip the logarithm, which has no value at 0, and get one
            ' decimal.
            If (Math.Abs(Valeur) - TolVal) < 0 Then
                Resultat = "0.0"
                Exit Try
            End If

            log = Math.Floor(Math.Log10(Math.Abs(Valeur)))
            ' ExpMax is the number of digits before the decimal point for values of 1 or more
            ' (1234.5 gives 4), and 0 or negative for smaller ones (0.0456 gives -1).
            ExpMax = log + 1

            nbDigit = Math.Max(0, nbSignificatif - ExpMax)

            If nbDigitMax >= 0 Then
                nbDigit = Math.Min(nbDigitMax, nbDigit)
                ' Values too small to show at the capped precision get one decimal: with
                ' nbDigitMax 4, 0.00003 gets pattern 0.0 and prints as 0.0.
                If Math.Abs(Valeur) < 1 / Math.Pow(10, nbDigitMax) Then
                    nbDigit = 1
                End If
            End If

            Resultat = "0."
            For i = 1 To nbDigit
                Resultat = Resultat & "0"
            Next

        Catch ex As Exception
            ' On any failure the error is reported and the pattern built so far is returned, empty
            ' if the failure comes before it is started.
            GestionErreursDRATATIA("Mod_Outils", "GetFormatSignificatif", ex.Message & " pour la valeur " & Valeur)
        End Try

        GetFormatSignificatif = Resultat

    End Function

    ''' <summary>
    ''' Appends one message to a growable array, creating it when the caller passes Nothing: with
    ''' two messages already present the array is resized to 0..2 and the new one goes at index 2.
    ''' Count here is the LINQ count of the array, equal to its length.
    ''' </summary>
    Sub AddMessageErreur(ByRef MessageErreur() As String, ByVal Message As String)
        Dim indMax As Integer
        indMax = 0

        If IsNothing(MessageErreur) Then
            indMax = 0
        Else
            indMax = MessageErreur.Count
        End If

        indMax += 1
        If indMax = 1 Then
            ReDim MessageErreur(0 To indMax - 1)
        Else
            ReDim Preserve MessageErreur(0 To indMax - 1)
        End If
        MessageErreur(indMax - 1) = Message
    End Sub

    Function ValideSaisieTextBox(ByRef Saisie As String, ByVal lValMin As Boolean, ByVal ValMin As Double, _
                                ByVal lValMax As Boolean, ByVal ValMax As Double, ByVal DeltaEps As Double, ByRef ValNum As Double) As Integer
        '==================================================================
        ' Routine           : ValideSaisieTextBox
        '
        '==================================================================
        ' Input  - Saisie  : Chaine de la TextBox
        '        - lValMin : Limite inférieure
        '        - ValMin  : Valeur de la limite inférieure
        '        - lValMax : Limite supérieure
        '        - ValMax  : Valeur limite supérieure
        '        - DeltaEps: Tolérance relative sur les limites
        '
        ' Output - ValideSaisieTextBox : 0 si OK, Erreur
        '          ValNum : Valeur convertie
        '             -1 : ""
        '             -2 : NaN
        '             -3 : <min
        '             -4 : >max
        '
        ' Description       : Traite les erreurs de saisie dans une TextBox
        '==================================================================

        Dim TempChaine As String

        ' La soumission ne devrait arriver que si ce n'est pas nul
        TempChaine = TraiteReal(Saisie)

        ' TraiteReal has already turned the first point or comma into the program's decimal
        ' separator, so 2.5 and 2,5 are both accepted. The checks run in the order empty, not
        ' numeric, below minimum, above maximum, and the first that fails decides the code; ValNum
        ' is only written once the text is numeric, so after -1 or -2 it keeps the caller's value.
        If TempChaine = "" Then
            ' Chaine vide
            ValideSaisieTextBox = -1
            Exit Function
        End If

        If Not IsNumeric(TempChaine) Then
            ' Erreur de numérisation
            ValideSaisieTextBox = -2
            Exit Function
        End If

        ValNum = CDbl(TempChaine)

        ' DeltaEps widens the limits by a relative amount: ValMin 10 with DeltaEps 0.01 accepts
        ' 9.9 and rejects 9.89. For a negative limit the margin is taken on its magnitude, so ValMin
        ' -10 accepts values down to -10.1.
        If (lValMin And ValNum < ValMin - Math.Abs(ValMin) * DeltaEps) Then
            ValideSaisieTextBox = -3
            Exit Function
        End If

        ' Unlike the lower limit, the upper margin scales ValMax itself: ValMax 50 with DeltaEps
        ' 0.02 accepts up to 51, and ValMax -10 with 0.01 gives a limit of -10.1.
        If (lValMax And ValNum > ValMax * (1 + DeltaEps)) Then
            ValideSaisieTextBox = -4
            Exit Function
        End If

        ' Rien ne vient infirmer l'erreur donc c'est OK
        ValideSaisieTextBox = 0

    End Function

    Function ValideSaisieTextBoxInteger(ByRef Saisie As String, ByVal lValMin As Boolean, ByVal ValMin As Integer, _
                                ByVal lValMax As Boolean, ByVal ValMax As Integer, ByRef ValNum As Integer) As Integer
        '==================================================================
        ' Routine           : ValideSaisieTextBoxInteger
        '
        '==================================================================
        ' Input  - Saisie  : Chaine de la TextBox
        '        - lValMin : Limite inférieure
        '        - ValMin  : Valeur de la limite inférieure
        '        - lValMax : Limite supérieure
        '        - ValMax  : Valeur limite supérieure
        '
        ' Output - ValideSaisieTextBoxInteger : 0 si OK, Erreur
        '          ValNum : Valeur convertie
        '             -1 : ""
        '             -2 : NaN
        '             -3 : <min
        '             -4 : >max
        '             -5 : caractère decimal détecté
        '
        ' Description       : Traite les erreurs de saisie d'un entier
        '                     dans une TextBox
        '==================================================================

        Dim TempChaine As String

        ' La soumission ne devrait arriver que si ce n'est pas nul
        TempChaine = TraiteReal(Saisie.Trim)

        ' Unlike ValideSaisieTextBox, surrounding spaces are trimmed first, so " 12 " passes as
        ' 12.
        If TempChaine = "" Then
            ' Chaine vide
            ValideSaisieTextBoxInteger = -1
            Exit Function
        End If

        If Not IsNumeric(TempChaine) Then
            ' Erreur de numérisation
            ValideSaisieTextBoxInteger = -2
            Exit Function
        End If
        ' Any decimal separator is refused with -5 even when the fraction is zero: 3.0 and 3,0
        ' both fail, since TraiteReal has mapped either character to SEPDECIMAL. This check comes
        ' after the numeric one, so a non-number is still reported as -2.
        If TempChaine.IndexOf(MyConst.SEPDECIMAL) > -1 Then
            ValideSaisieTextBoxInteger = -5
            Exit Function
        End If

        ValNum = CInt(TempChaine)

        ' Integer limits get a fixed 1% margin: ValMin 100 accepts 99, and ValMax 200 accepts 202.
        ' For a negative ValMin the margin is taken on its magnitude, as in ValideSaisieTextBox.
        If (lValMin And ValNum < ValMin - Math.Abs(ValMin) * 0.01) Then
            ValideSaisieTextBoxInteger = -3
            Exit Function
        End If

        If (lValMax And ValNum > ValMax * 1.01) Then
            ValideSaisieTextBoxInteger = -4
            Exit Function
        End If

        ' Rien ne vient infirmer l'erreur donc c'est OK
        ValideSaisieTextBoxInteger = 0

    End Function


    ''' <summary>
    ''' Reads the steel sheeting database into MyBacs keyed by label. Lines before the first "#BLOC"
    ''' header are skipped; after it, each non-empty line that does not start with "#" and holds "="
    ''' reads as Label = Type thickness mass, optionally followed by dslabmin and vslabmin. lIni
    ''' True clears the dictionary first; False merges the file into what is already there.
    ''' </summary>
    Sub ChargerBaseBacs(ByVal FileBacs As String, ByRef MyBacs As Dictionary(Of String, Cls_Bac), ByVal lIni As Boolean)

        Dim MyLinesOfFile As cls_LinesOfFile
        Dim Ligne, Chaine, Label As String
        Dim Epaisseur, Mslab, dSlabMin, VConfSlabMin As Double
        Dim Retour As Integer
        Dim Type As Enu_TypeFloor
        Dim index, indice As Integer
        Dim Data() As String
        Dim NbData, i As Integer

        If lIni Then
            MyBacs.Clear()
        End If

        MyLinesOfFile = New cls_LinesOfFile(FileBacs)

        ' An empty file leaves MyBacs as it is, already cleared when lIni is True.
        If MyLinesOfFile.Lines.Count < 1 Then
            Exit Sub
        End If

        ' Recherche de la premiere ligne code
        index = 0
        Ligne = MyLinesOfFile.Lines.Item(index).Trim
        Dim FileOk As Boolean
        ' Math.Min keeps Substring in range on lines shorter than five characters, including empty
        ' ones.
        FileOk = (Ligne.Substring(0, Math.Min(5, Ligne.Length)) = "#BLOC")

        ' If no line starts with "#BLOC", index ends on the last line and the loop below reads
        ' nothing.
        While Not FileOk And index < MyLinesOfFile.Lines.Count - 1
            index += 1
            Ligne = MyLinesOfFile.Lines.Item(index).Trim
            FileOk = (Ligne.Substring(0, Math.Min(5, Ligne.Length)) = "#BLOC")
        End While

        For i = index + 1 To MyLinesOfFile.Lines.Count - 1

            If MyLinesOfFile.Lines.Item(i).Length > 0 Then
                ' Later "#BLOC" headers and other "#" lines are skipped; a line's floor type comes
                ' from its own Type field, not from the block it sits in.
                If Not MyLinesOfFile.Lines.Item(i).Trim.StartsWith("#") Then

                    ' The first "=" splits the trimmed label from the data, so a label cannot
                    ' contain "=".
                    indice = MyLinesOfFile.Lines.Item(i).IndexOf("=")
                    If indice >= 0 Then

                        Label = MyLinesOfFile.Lines.Item(i).Substring(0, indice).Trim
                        Chaine = MyLinesOfFile.Lines.Item(i).Substring(indice + 1)

                        DecomposeLine(Chaine, MyConst.SEPARATEURS_1, Data, NbData)
                        If NbData >= 3 Then
                            ' Only the first four letters of the type word count, upper-cased:
                            ' Composite, Permanent, Prefabricated and DryFloor, as SaveBaseBacs
                            ' writes them, give COMP, PERM, PREF and DRYF.
                            Select Case Data(1).ToUpper.Substring(0, Math.Min(4, Data(1).Length))
                                Case "COMP"
                                    Type = Enu_TypeFloor.Composite
                                Case "PERM"
                                    Type = Enu_TypeFloor.PermanentFormwork
                                Case "PREF"
                                    Type = Enu_TypeFloor.PreFabricated
                                Case "DRYF"
                                    Type = Enu_TypeFloor.DryFloor
                            End Select
                            ' Thickness and dslabmin are divided by 1000, so a file value of 0.75
                            ' becomes 0.00075; mass and vslabmin are kept as written. TraiteReal
                            ' lets either decimal separator be read back.
                            Epaisseur = CDbl(TraiteReal(Data(2))) / 1000
                            Mslab = CDbl(TraiteReal(Data(3)))
                            ' dslabmin and vslabmin are optional and default to 0 when the line
                            ' stops after the mass.
                            If NbData >= 5 Then
                                dSlabMin = CDbl(TraiteReal(Data(4))) / 1000
                                VConfSlabMin = CDbl(TraiteReal(Data(5)))

                            Else
                                dSlabMin = 0
                                VConfSlabMin = 0
                            End If
                            ' A label seen again adds only a thickness and mass variant to the
                            ' existing entry; the type, dslabmin and vslabmin from the first line
                            ' for that label are kept.
                            If MyBacs.ContainsKey(Label) Then
                                MyBacs(Label).AddVariante(Epaisseur, Mslab)
                            Else
                                MyBacs.Add(Label, New Cls_Bac(Type, Label, Epaisseur, Mslab, dSlabMin, VConfSlabMin))
                            End If
                        End If
                    End If
                End If
            End If
        Next

    End Sub


    ''' <summary>
    ''' Writes MyBacs in the layout ChargerBaseBacs reads: a free header with no "#BLOC", then one
    ''' "#BLOC" line per floor type in the fixed order Composite, Permanent, Prefabricated,
    ''' DryFloor, each followed by one line per thickness variant of every entry of that type.
    ''' Entries whose type is not in ListType are not written.
    ''' </summary>
    Sub SaveBaseBacs(ByVal FileBacs As String, ByVal MyBacs As Dictionary(Of String, Cls_Bac))
        Dim tabLigne As New List(Of String)
        Dim ligne As String
        Dim ListType As List(Of Enu_TypeFloor)
        Dim LabelType As Dictionary(Of Enu_TypeFloor, String)
        Dim i, j As Integer

        tabLigne.Add("DRATATIA - Steel sheeting DataBase")
        tabLigne.Add("Version = 1")
        tabLigne.Add("Format  = 1")
        tabLigne.Add("-------------------------------------------------------------------------------------------------------------------")
        tabLigne.Add("LABEL" & vbTab & vbTab & "= Type" & vbTab & vbTab & "tss (mm)  mss (kg/m2) dslabmin (mm) Vslabmin (m3/m2) ")
        tabLigne.Add("-------------------------------------------------------------------------------------------------------------------")

        ListType = New List(Of Enu_TypeFloor)
        ListType.Add(Enu_TypeFloor.Composite)
        ListType.Add(Enu_TypeFloor.PermanentFormwork)
        ListType.Add(Enu_TypeFloor.PreFabricated)
        ListType.Add(Enu_TypeFloor.DryFloor)

        LabelType = New Dictionary(Of Enu_TypeFloor, String)
        LabelType.Clear()
        LabelType.Add(Enu_TypeFloor.Composite, "Composite")
        LabelType.Add(Enu_TypeFloor.DryFloor, "DryFloor")
        LabelType.Add(Enu_TypeFloor.PermanentFormwork, "Permanent")
        LabelType.Add(Enu_TypeFloor.PreFabricated, "Prefabricated")

        For i = 0 To ListType.Count - 1
            ' The upper-cased block name is informative only: the loader takes each line's type
            ' from the word after "=".
            tabLigne.Add("#BLOC " & LabelType(ListType.Item(i)).ToUpper)
            For Each kvp As KeyValuePair(Of String, Cls_Bac) In MyBacs
                If kvp.Value.Type = ListType.Item(i) Then
                    For j = 0 To kvp.Value.Epaisseur.Count - 1
                        ' Numbers go through GetStringInUnit with 4 significant digits, at most 6
                        ' decimals and no unit text; DimensionMM uses the fixed dimension unit,
                        ' and dslabmin and vslabmin are repeated on every variant line, though the
                        ' loader keeps them only from the first.
                        tabLigne.Add(kvp.Value.Label & " = " & LabelType(ListType.Item(i)) & " " & _
                                    GetStringInUnit(kvp.Value.Epaisseur.Item(j), Mod_Outils.Enu_TypeVariable.DimensionMM, 4, 6, False, False) & " " & _
                                    GetStringInUnit(kvp.Value.mSurf.Item(j), Mod_Outils.Enu_TypeVariable.SansDimension, 4, 6, False, False) & " " & _
                                    GetStringInUnit(kvp.Value.dSlabMin, Mod_Outils.Enu_TypeVariable.DimensionMM, 4, 6, False, False) & " " & _
                                    GetStringInUnit(kvp.Value.vConSlabMin, Mod_Outils.Enu_TypeVariable.SansDimension, 4, 6, False, False))
                    Next
                End If
            Next
        Next

        ' All lines are built in memory first and handed to EcrireFile in a single call.
        Mod_AccesFichiers.EcrireFile(FileBacs, tabLigne)

    End Sub

    ''' <summary>
    ''' Label of the first steel sheet in BacsAcier, in the dictionary's enumeration order, whose
    ''' type matches; PlainSlab, or no matching entry, gives an empty string.
    ''' </summary>
    Function GetFirstBacType(ByVal Type As Enu_TypeFloor) As String

        Dim res As String
        Dim Trouve As Boolean
        Dim ind As Integer

        res = ""
        Trouve = False
        ind = -1
        If Type <> Enu_TypeFloor.PlainSlab Then
            While ind < BacsAcier.Keys.Count - 1 And Not Trouve
                ind += 1
                If BacsAcier.Item(BacsAcier.Keys.ElementAtOrDefault(ind)).Type = Type Then
                    Trouve = True
                    res = BacsAcier.Item(BacsAcier.Keys.ElementAtOrDefault(ind)).Label
                End If
            End While
        End If
        Return res

    End Function

    ''' <summary>
    ''' Picks a round step of 1, 2 or 5 times a power of ten close to a sixth of the value. 47 gives
    ''' dVal 7.83, puis 1 and mantissa 7.83, so 10; 12 gives dVal 2 and step 2; 0.9 gives dVal 0.15,
    ''' puis 0 and mantissa 1.5, so 0.2. Zero returns 1, and negative values use their magnitude.
    ''' </summary>
    Function GetUnitePrimaire(ByVal Valeur As Double) As Double

        Valeur = Math.Abs(Valeur)

        Dim dVal As Double
        Dim puis As Integer

        If Valeur = 0 Then
            Return 1
        Else
            dVal = Valeur / 6
            puis = CInt(Math.Ceiling(Math.Log10(dVal)))
            Dim mantisse As Double
            ' Since puis is the ceiling of the log, the mantissa lies in (1, 10]: an exact power
            ' such as dVal 100 gives puis 2 and mantissa 10, so the step is 100.
            mantisse = dVal / Math.Pow(10, puis - 1)
            If mantisse < 1.5 Then
                Return 1 * Math.Pow(10, puis - 1)
            ElseIf mantisse < 3.5 Then
                Return 2 * Math.Pow(10, puis - 1)
            ElseIf mantisse < 7.5 Then
                Return 5 * Math.Pow(10, puis - 1)
            Else
                Return 1 * Math.Pow(10, puis)
            End If


        End If

    End Function

End Module
