' Loads parameters from one text file in two passes. ReadFileParameter goes through every
' Enu_TypeImpact value except GWP and PEC, and each impact's parametre reads its own entry by its
' label abbreviation. ReadEOL then reads the same file again and copies values from fixed line
' positions into end-of-life fields and UsePhase.Data. Both passes depend on the file keeping a
' fixed layout. Enu_Bloc numbers the input blocks from 0 to 11.
Partial Public Class Cls_Structure

    'metal structure

    'concrete structure

    'steel bridge
    'concrete bridge

    'use phase

#Region "Read"

    Private Sub ReadEOL(ByVal NomFichier As String)
        Dim donnees As IEnumerable(Of String) = IO.File.ReadAllLines(NomFichier)
        ' Each line is split on the single character in My.Settings.Separateur, and Char.Parse
        ' throws if that setting is not exactly one character. Only the second field is kept: with
        ' ';' the line 'label;0.25' gives '0.25', which TraiteReal converts. Any later fields are
        ' ignored.
        ratioSteelLosses = TraiteReal(donnees(38).Split(Char.Parse(My.Settings.Separateur))(1))

        EolSteelArmatures = TraiteReal(donnees(39).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelDecking = TraiteReal(donnees(40).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelBeamsColumns = TraiteReal(donnees(41).Split(Char.Parse(My.Settings.Separateur))(1))
        ReuseSteelBeamsColumns = TraiteReal(donnees(42).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelStudsBolts = TraiteReal(donnees(43).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelPlates = TraiteReal(donnees(44).Split(Char.Parse(My.Settings.Separateur))(1))
        EolConcreteFloor = TraiteReal(donnees(45).Split(Char.Parse(My.Settings.Separateur))(1))
        EolConcreteStructure = TraiteReal(donnees(46).Split(Char.Parse(My.Settings.Separateur))(1))
        EolWood = TraiteReal(donnees(47).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelBrProfiles = TraiteReal(donnees(48).Split(Char.Parse(My.Settings.Separateur))(1))
        ReuseSteelBrProfiles = TraiteReal(donnees(49).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelBrStuds = TraiteReal(donnees(50).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelBrPlates = TraiteReal(donnees(51).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelBrOSections = TraiteReal(donnees(52).Split(Char.Parse(My.Settings.Separateur))(1))
        ReuseSteelBrOSections = TraiteReal(donnees(53).Split(Char.Parse(My.Settings.Separateur))(1))
        EolSteelBrORebars = TraiteReal(donnees(54).Split(Char.Parse(My.Settings.Separateur))(1))
        EolConcreteBrStructure = TraiteReal(donnees(55).Split(Char.Parse(My.Settings.Separateur))(1))
        EolConcreteBrArmatures = TraiteReal(donnees(56).Split(Char.Parse(My.Settings.Separateur))(1))

        '''''''read in L11
        UsePhase.Data.Fw = TraiteReal(donnees(57).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.fwSuspendedFloor = TraiteReal(donnees(58).Split(Char.Parse(My.Settings.Separateur))(1))

        UsePhase.Data.btr_U = TraiteReal(donnees(59).Split(Char.Parse(My.Settings.Separateur))(1))

        UsePhase.Data.Fr_v = TraiteReal(donnees(60).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.Fr_h = TraiteReal(donnees(61).Split(Char.Parse(My.Settings.Separateur))(1))

        ' Indices 62–68 and 69–75 fill two groups with the same seven-field pattern, suffixed _H
        ' and _C, so the file must keep both groups in this order.
        UsePhase.Data.kD_cor_H = TraiteReal(donnees(62).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.kcor_ve_H = TraiteReal(donnees(63).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.kcor_int_H = TraiteReal(donnees(64).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.kcor_H = TraiteReal(donnees(65).Split(Char.Parse(My.Settings.Separateur))(1))

        UsePhase.Data.aH0 = TraiteReal(donnees(66).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.TauH0 = TraiteReal(donnees(67).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.bH_red = TraiteReal(donnees(68).Split(Char.Parse(My.Settings.Separateur))(1))

        UsePhase.Data.kD_cor_C = TraiteReal(donnees(69).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.kcor_ve_C = TraiteReal(donnees(70).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.kcor_int_C = TraiteReal(donnees(71).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.kcor_C = TraiteReal(donnees(72).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.aC0 = TraiteReal(donnees(73).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.TauC0 = TraiteReal(donnees(74).Split(Char.Parse(My.Settings.Separateur))(1))
        UsePhase.Data.bC_red = TraiteReal(donnees(75).Split(Char.Parse(My.Settings.Separateur))(1))

    End Sub

    ''' <summary>
    ''' Public entry point: both passes open NomFichier separately, so the path must stay valid for
    ''' the whole call.
    ''' </summary>
    Public Sub ReadFileParameter(ByVal NomFichier As String)
        'Lecture des file path vers les fichiers à charger
        Dim idImpact As Enu_TypeImpact
        Dim ListeImpactName As String
        ' idImpact is never assigned before this line, but GetType on its default value still
        ' returns the enum type, so the loop visits every declared Enu_TypeImpact value.
        For Each i In [Enum].GetValues(idImpact.GetType())
            idImpact = CType(i, Enu_TypeImpact)
            'impact values
            If idImpact <> Enu_TypeImpact.GWP And
                idImpact <> Enu_TypeImpact.PEC Then
                ' GWP and PEC read nothing here. Every other value needs an entry in ListImpact,
                ' whose parametre finds its line in the file by this abbreviation.
                ListeImpactName = ListImpact(idImpact).parametre.LabelAbbreviation
                ListImpact(idImpact).parametre.ReadInFile(NomFichier, ListeImpactName)
            End If
        Next
        ' Runs only after the impact loop, so an exception in any impact's ReadInFile leaves the
        ' end-of-life and use-phase values unchanged.
        ReadEOL(NomFichier)
    End Sub
#End Region

    ''' <summary>
    ''' The explicit values 0 to 11 follow declaration order, so each member can stand for its block
    ''' number as an Integer.
    ''' </summary>
    Public Enum Enu_Bloc As Integer
        Identification = 0
        General = 1
        Floor = 2
        Bac = 3
        SteelStructure = 4
        ConcreteStructure = 5
        SteelStructureBridge = 6
        ConcreteStructureBridge = 7
        SteelTransport = 8
        ConcreteTransport = 9
        Divers = 10
        UsePhase = 11
    End Enum

End Class
