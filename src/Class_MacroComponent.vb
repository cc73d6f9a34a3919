''' <summary>
''' One component with its name, thermal value, mass per square metre and distance, plus one impact
''' list per life-cycle stage. Each list stays empty until its Remplir method is called, then holds
''' exactly 24 values in the order set by Remplir.
''' </summary>
Public Class Class_MacroComponent
    Public Name As String = ""
    Public UValue As Double = 0
    Public MassSQM As Double = 0
    ''' <summary>
    ''' With no initializer this starts at 0, the same as UValue and MassSQM.
    ''' </summary>
    Public km As Double
    ''' <summary>
    ''' Each stage list is separate, so filling one stage never changes another. Reading an index of
    ''' a stage that was never filled throws ArgumentOutOfRangeException, because the list is empty.
    ''' </summary>
    Public ImpactA1A3 As New List(Of Double)
    Public ImpactA4 As New List(Of Double)
    Public ImpactC2 As New List(Of Double)
    Public ImpactC4 As New List(Of Double)
    Public ImpactD As New List(Of Double)

    ''' <summary>
    ''' Renvoie la liste des noms des éléments de la liste
    ''' </summary>
    ''' <param name="ListeMac">Liste de macrocomposants à évaluer</param>
    ''' <returns>Liste des noms des éléments</returns>
    Public Shared Function Liste(ByVal ListeMac As List(Of Class_MacroComponent)) As List(Of String)
        ' The names come out in list order, so position j here matches position j in ListeMac and
        ' the value returned by Index. Duplicate and empty names are kept.
        Dim Lst As New List(Of String)
        ' An empty list gives an empty result. A ListeMac of Nothing throws here.
        For Each Mat As Class_MacroComponent In ListeMac
            Lst.Add(Mat.Name)
        Next
        Return Lst
    End Function

    ''' <summary>
    ''' Renvoi un élément de la liste par son nom
    ''' </summary>
    ''' <param name="ListeMac">Liste ou rechercher l'élément</param>
    ''' <param name="Name">Nom de l'élément recherché</param>
    ''' <returns>Elément de la liste</returns>
    Public Shared Function Element(ByVal ListeMac As List(Of Class_MacroComponent), ByVal Name As String) As Class_MacroComponent
        ' The loop has no early exit, so every element is checked. With duplicate names the last
        ' match wins, and with no match the function returns Nothing.
        For Each Mat As Class_MacroComponent In ListeMac
            ' This uses the VB = operator, so Option Compare decides whether case matters, and a
            ' Name of Nothing matches an empty name.
            If Mat.Name = Name Then
                ' Assigning the function name stores the result without leaving the loop. A later
                ' match overwrites an earlier one.
                Element = Mat
            End If
        Next
    End Function

    ''' <summary>
    ''' With no declared return type this returns an Object. A match gives the position as an
    ''' Integer. With no match the function name is never assigned, so the result is Nothing rather
    ''' than -1. Callers must handle Nothing before using the result as a list index.
    ''' </summary>
    Public Shared Function Index(ByVal ListeMac As List(Of Class_MacroComponent), ByVal Name As String)
        ' This scans the whole list, so with duplicate names the highest matching position is
        ' kept, unlike the first-match result of List.FindIndex. An empty list skips the loop and
        ' returns Nothing.
        For j = 0 To ListeMac.Count - 1
            If ListeMac(j).Name = Name Then
                ' The same name comparison as in Element applies here, including Option Compare
                ' and Nothing matching an empty name.
                Index = j
            End If
        Next
    End Function

    ''' <summary>
    ''' Remplir la colonne A1A3
    ''' </summary>
    ''' <param name="GWP">Changement climatique</param>
    ''' <param name="ODP">Appauvrissement de la couche d'ozone stratosphérique</param>
    ''' <param name="AP">Acidification des sols et des eaux</param>
    ''' <param name="EP">Eutrophisation</param>
    ''' <param name="POCP">Formation d'ozone photochimique</param>
    ''' <param name="ADP_e">Utilisation des ressources énergétiques non renouvelables</param>
    ''' <param name="ADP_ff">Epuisement des ressources non renouvelables</param>
    ''' <param name="RPE">Consommation des ressources primaires renouvelables dans les produits</param>
    ''' <param name="RER">Consommation des ressources secondaires renouvelables</param>
    ''' <param name="RPE_total">Consommation totale des ressources primaires renouvelables</param>
    ''' <param name="Non_RPE">Consommation des ressources primaires non renouvelables dans les produits</param>
    ''' <param name="Non_RER">Consommation des ressources secondaires non renouvelables</param>
    ''' <param name="NonRPE_total">Consommation totale des ressources primaires non renouvelables</param>
    ''' <param name="SM">Matières secondaires</param>
    ''' <param name="RSF">Combustibles secondaires renouvelables</param>
    ''' <param name="Non_RSF">Combustibles secondaires non renouvelables</param>
    ''' <param name="NFW">Utilisation nette d'eau douce</param>
    ''' <param name="HWD">Déchets dangereux éliminés</param>
    ''' <param name="Non_HWD">Déchets non dangereux éliminés</param>
    ''' <param name="RWD">Déchets radioactifs éliminés</param>
    ''' <param name="CR">Composants destinés à la réutilisation</param>
    ''' <param name="MR">Matériaux destinés au recyclage</param>
    ''' <param name="MER">Matériaux destinés à la récupération d'énergie</param>
    ''' <param name="EE">Energie fournie à l'extérieur</param>
    Public Sub RemplirA1A3(ByVal GWP As Double, ByVal ODP As Double, ByVal AP As Double, ByVal EP As Double, ByVal POCP As Double, ByVal ADP_e As Double, ByVal ADP_ff As Double, ByVal RPE As Double, ByVal RER As Double, ByVal RPE_total As Double, ByVal Non_RPE As Double, ByVal Non_RER As Double, ByVal NonRPE_total As Double, ByVal SM As Double, ByVal RSF As Double, ByVal Non_RSF As Double, ByVal NFW As Double, ByVal HWD As Double, ByVal Non_HWD As Double, ByVal RWD As Double, ByVal CR As Double, ByVal MR As Double, ByVal MER As Double, ByVal EE As Double)
        ' Clear must come first because Remplir only appends. Without it a second call would leave
        ' 48 values, and index 0 would still hold the old GWP.
        ImpactA1A3.Clear()
        Remplir(ImpactA1A3, GWP, ODP, AP, EP, POCP, ADP_e, ADP_ff, RPE, RER, RPE_total, Non_RPE, Non_RER, NonRPE_total, SM, RSF, Non_RSF, NFW, HWD, Non_HWD, RWD, CR, MR, MER, EE)
    End Sub

    ''' <summary>
    ''' Remplir la colonne A4
    ''' </summary>
    ''' <param name="GWP">Changement climatique</param>
    ''' <param name="ODP">Appauvrissement de la couche d'ozone stratosphérique</param>
    ''' <param name="AP">Acidification des sols et des eaux</param>
    ''' <param name="EP">Eutrophisation</param>
    ''' <param name="POCP">Formation d'ozone photochimique</param>
    ''' <param name="ADP_e">Utilisation des ressources énergétiques non renouvelables</param>
    ''' <param name="ADP_ff">Epuisement des ressources non renouvelables</param>
    ''' <param name="RPE">Consommation des ressources primaires renouvelables dans les produits</param>
    ''' <param name="RER">Consommation des ressources secondaires renouvelables</param>
    ''' <param name="RPE_total">Consommation totale des ressources primaires renouvelables</param>
    ''' <param name="Non_RPE">Consommation des ressources primaires non renouvelables dans les produits</param>
    ''' <param name="Non_RER">Consommation des ressources secondaires non renouvelables</param>
    ''' <param name="NonRPE_total">Consommation totale des ressources primaires non renouvelables</param>
    ''' <param name="SM">Matières secondaires</param>
    ''' <param name="RSF">Combustibles secondaires renouvelables</param>
    ''' <param name="Non_RSF">Combustibles secondaires non renouvelables</param>
    ''' <param name="NFW">Utilisation nette d'eau douce</param>
    ''' <param name="HWD">Déchets dangereux éliminés</param>
    ''' <param name="Non_HWD">Déchets non dangereux éliminés</param>
    ''' <param name="RWD">Déchets radioactifs éliminés</param>
    ''' <param name="CR">Composants destinés à la réutilisation</param>
    ''' <param name="MR">Matériaux destinés au recyclage</param>
    ''' <param name="MER">Matériaux destinés à la récupération d'énergie</param>
    ''' <param name="EE">Energie fournie à l'extérieur</param>
    Public Sub RemplirA4(ByVal GWP As Double, ByVal ODP As Double, ByVal AP As Double, ByVal EP As Double, ByVal POCP As Double, ByVal ADP_e As Double, ByVal ADP_ff As Double, ByVal RPE As Double, ByVal RER As Double, ByVal RPE_total As Double, ByVal Non_RPE As Double, ByVal Non_RER As Double, ByVal NonRPE_total As Double, ByVal SM As Double, ByVal RSF As Double, ByVal Non_RSF As Double, ByVal NFW As Double, ByVal HWD As Double, ByVal Non_HWD As Double, ByVal RWD As Double, ByVal CR As Double, ByVal MR As Double, ByVal MER As Double, ByVal EE As Double)
        ' The list is cleared before refilling, so it ends with exactly 24 values however often it
        ' is filled.
        ImpactA4.Clear()
        Remplir(ImpactA4, GWP, ODP, AP, EP, POCP, ADP_e, ADP_ff, RPE, RER, RPE_total, Non_RPE, Non_RER, NonRPE_total, SM, RSF, Non_RSF, NFW, HWD, Non_HWD, RWD, CR, MR, MER, EE)
    End Sub

    ''' <summary>
    ''' Remplir la colonne C2
    ''' </summary>
    ''' <param name="GWP">Changement climatique</param>
    ''' <param name="ODP">Appauvrissement de la couche d'ozone stratosphérique</param>
    ''' <param name="AP">Acidification des sols et des eaux</param>
    ''' <param name="EP">Eutrophisation</param>
    ''' <param name="POCP">Formation d'ozone photochimique</param>
    ''' <param name="ADP_e">Utilisation des ressources énergétiques non renouvelables</param>
    ''' <param name="ADP_ff">Epuisement des ressources non renouvelables</param>
    ''' <param name="RPE">Consommation des ressources primaires renouvelables dans les produits</param>
    ''' <param name="RER">Consommation des ressources secondaires renouvelables</param>
    ''' <param name="RPE_total">Consommation totale des ressources primaires renouvelables</param>
    ''' <param name="Non_RPE">Consommation des ressources primaires non renouvelables dans les produits</param>
    ''' <param name="Non_RER">Consommation des ressources secondaires non renouvelables</param>
    ''' <param name="NonRPE_total">Consommation totale des ressources primaires non renouvelables</param>
    ''' <param name="SM">Matières secondaires</param>
    ''' <param name="RSF">Combustibles secondaires renouvelables</param>
    ''' <param name="Non_RSF">Combustibles secondaires non renouvelables</param>
    ''' <param name="NFW">Utilisation nette d'eau douce</param>
    ''' <param name="HWD">Déchets dangereux éliminés</param>
    ''' <param name="Non_HWD">Déchets non dangereux éliminés</param>
    ''' <param name="RWD">Déchets radioactifs éliminés</param>
    ''' <param name="CR">Composants destinés à la réutilisation</param>
    ''' <param name="MR">Matériaux destinés au recyclage</param>
    ''' <param name="MER">Matériaux destinés à la récupération d'énergie</param>
    ''' <param name="EE">Energie fournie à l'extérieur</param>
    Public Sub RemplirC2(ByVal GWP As Double, ByVal ODP As Double, ByVal AP As Double, ByVal EP As Double, ByVal POCP As Double, ByVal ADP_e As Double, ByVal ADP_ff As Double, ByVal RPE As Double, ByVal RER As Double, ByVal RPE_total As Double, ByVal Non_RPE As Double, ByVal Non_RER As Double, ByVal NonRPE_total As Double, ByVal SM As Double, ByVal RSF As Double, ByVal Non_RSF As Double, ByVal NFW As Double, ByVal HWD As Double, ByVal Non_HWD As Double, ByVal RWD As Double, ByVal CR As Double, ByVal MR As Double, ByVal MER As Double, ByVal EE As Double)
        ' The list is cleared before refilling for the same reason. Remplir appends, so skipping
        ' this would double the list on a second call.
        ImpactC2.Clear()
        Remplir(ImpactC2, GWP, ODP, AP, EP, POCP, ADP_e, ADP_ff, RPE, RER, RPE_total, Non_RPE, Non_RER, NonRPE_total, SM, RSF, Non_RSF, NFW, HWD, Non_HWD, RWD, CR, MR, MER, EE)
    End Sub

    ''' <summary>
    ''' Remplir la colonne C4
    ''' </summary>
    ''' <param name="GWP">Changement climatique</param>
    ''' <param name="ODP">Appauvrissement de la couche d'ozone stratosphérique</param>
    ''' <param name="AP">Acidification des sols et des eaux</param>
    ''' <param name="EP">Eutrophisation</param>
    ''' <param name="POCP">Formation d'ozone photochimique</param>
    ''' <param name="ADP_e">Utilisation des ressources énergétiques non renouvelables</param>
    ''' <param name="ADP_ff">Epuisement des ressources non renouvelables</param>
    ''' <param name="RPE">Consommation des ressources primaires renouvelables dans les produits</param>
    ''' <param name="RER">Consommation des ressources secondaires renouvelables</param>
    ''' <param name="RPE_total">Consommation totale des ressources primaires renouvelables</param>
    ''' <param name="Non_RPE">Consommation des ressources primaires non renouvelables dans les produits</param>
    ''' <param name="Non_RER">Consommation des ressources secondaires non renouvelables</param>
    ''' <param name="NonRPE_total">Consommation totale des ressources primaires non renouvelables</param>
    ''' <param name="SM">Matières secondaires</param>
    ''' <param name="RSF">Combustibles secondaires renouvelables</param>
    ''' <param name="Non_RSF">Combustibles secondaires non renouvelables</param>
    ''' <param name="NFW">Utilisation nette d'eau douce</param>
    ''' <param name="HWD">Déchets dangereux éliminés</param>
    ''' <param name="Non_HWD">Déchets non dangereux éliminés</param>
    ''' <param name="RWD">Déchets radioactifs éliminés</param>
    ''' <param name="CR">Composants destinés à la réutilisation</param>
    ''' <param name="MR">Matériaux destinés au recyclage</param>
    ''' <param name="MER">Matériaux destinés à la récupération d'énergie</param>
    ''' <param name="EE">Energie fournie à l'extérieur</param>
    Public Sub RemplirC4(ByVal GWP As Double, ByVal ODP As Double, ByVal AP As Double, ByVal EP As Double, ByVal POCP As Double, ByVal ADP_e As Double, ByVal ADP_ff As Double, ByVal RPE As Double, ByVal RER As Double, ByVal RPE_total As Double, ByVal Non_RPE As Double, ByVal Non_RER As Double, ByVal NonRPE_total As Double, ByVal SM As Double, ByVal RSF As Double, ByVal Non_RSF As Double, ByVal NFW As Double, ByVal HWD As Double, ByVal Non_HWD As Double, ByVal RWD As Double, ByVal CR As Double, ByVal MR As Double, ByVal MER As Double, ByVal EE As Double)
        ' The list is cleared before refilling so that positions 0 to 23 always hold the latest
        ' values.
        ImpactC4.Clear()
        Remplir(ImpactC4, GWP, ODP, AP, EP, POCP, ADP_e, ADP_ff, RPE, RER, RPE_total, Non_RPE, Non_RER, NonRPE_total, SM, RSF, Non_RSF, NFW, HWD, Non_HWD, RWD, CR, MR, MER, EE)
    End Sub

    ''' <summary>
    ''' Remplir la colonne D
    ''' </summary>
    ''' <param name="GWP">Changement climatique</param>
    ''' <param name="ODP">Appauvrissement de la couche d'ozone stratosphérique</param>
    ''' <param name="AP">Acidification des sols et des eaux</param>
    ''' <param name="EP">Eutrophisation</param>
    ''' <param name="POCP">Formation d'ozone photochimique</param>
    ''' <param name="ADP_e">Utilisation des ressources énergétiques non renouvelables</param>
    ''' <param name="ADP_ff">Epuisement des ressources non renouvelables</param>
    ''' <param name="RPE">Consommation des ressources primaires renouvelables dans les produits</param>
    ''' <param name="RER">Consommation des ressources secondaires renouvelables</param>
    ''' <param name="RPE_total">Consommation totale des ressources primaires renouvelables</param>
    ''' <param name="Non_RPE">Consommation des ressources primaires non renouvelables dans les produits</param>
    ''' <param name="Non_RER">Consommation des ressources secondaires non renouvelables</param>
    ''' <param name="NonRPE_total">Consommation totale des ressources primaires non renouvelables</param>
    ''' <param name="SM">Matières secondaires</param>
    ''' <param name="RSF">Combustibles secondaires renouvelables</param>
    ''' <param name="Non_RSF">Combustibles secondaires non renouvelables</param>
    ''' <param name="NFW">Utilisation nette d'eau douce</param>
    ''' <param name="HWD">Déchets dangereux éliminés</param>
    ''' <param name="Non_HWD">Déchets non dangereux éliminés</param>
    ''' <param name="RWD">Déchets radioactifs éliminés</param>
    ''' <param name="CR">Composants destinés à la réutilisation</param>
    ''' <param name="MR">Matériaux destinés au recyclage</param>
    ''' <param name="MER">Matériaux destinés à la récupération d'énergie</param>
    ''' <param name="EE">Energie fournie à l'extérieur</param>
    Public Sub RemplirD(ByVal GWP As Double, ByVal ODP As Double, ByVal AP As Double, ByVal EP As Double, ByVal POCP As Double, ByVal ADP_e As Double, ByVal ADP_ff As Double, ByVal RPE As Double, ByVal RER As Double, ByVal RPE_total As Double, ByVal Non_RPE As Double, ByVal Non_RER As Double, ByVal NonRPE_total As Double, ByVal SM As Double, ByVal RSF As Double, ByVal Non_RSF As Double, ByVal NFW As Double, ByVal HWD As Double, ByVal Non_HWD As Double, ByVal RWD As Double, ByVal CR As Double, ByVal MR As Double, ByVal MER As Double, ByVal EE As Double)
        ' The list is cleared before refilling so that positions 0 to 23 always hold the latest
        ' values.
        ImpactD.Clear()
        Remplir(ImpactD, GWP, ODP, AP, EP, POCP, ADP_e, ADP_ff, RPE, RER, RPE_total, Non_RPE, Non_RER, NonRPE_total, SM, RSF, Non_RSF, NFW, HWD, Non_HWD, RWD, CR, MR, MER, EE)
    End Sub

    ''' <summary>
    ''' The order of the Add calls defines each indicator's position, from 0 (GWP) to 23 (EE), for
    ''' every stage list. For example, position 16 is NFW and position 20 is CR. Code that reads a
    ''' list by index depends on this order, so inserting, removing or swapping a line shifts every
    ''' later indicator. The same order must be kept in all five public Remplir methods. Values are
    ''' stored as given, with no checks for zero, negative or NaN inputs.
    ''' </summary>
    Private Sub Remplir(ByRef Impact As List(Of Double), ByVal GWP As Double, ByVal ODP As Double, ByVal AP As Double, ByVal EP As Double, ByVal POCP As Double, ByVal ADP_e As Double, ByVal ADP_ff As Double, ByVal RPE As Double, ByVal RER As Double, ByVal RPE_total As Double, ByVal Non_RPE As Double, ByVal Non_RER As Double, ByVal NonRPE_total As Double, ByVal SM As Double, ByVal RSF As Double, ByVal Non_RSF As Double, ByVal NFW As Double, ByVal HWD As Double, ByVal Non_HWD As Double, ByVal RWD As Double, ByVal CR As Double, ByVal MR As Double, ByVal MER As Double, ByVal EE As Double)
        ' Changement climatique
        Impact.Add(GWP)
        ' Appauvrissement de la couche d'ozone stratosphérique
        Impact.Add(ODP)
        ' Acidification des sols et des eaux
        Impact.Add(AP)
        ' Eutrophisation
        Impact.Add(EP)
        ' Formation d'ozone photochimique
        Impact.Add(POCP)
        ' Utilisation des ressources énergétiques non renouvelables
        Impact.Add(ADP_e)
        ' Epuisement des ressources non renouvelables
        Impact.Add(ADP_ff)
        ' Consommation des ressources primaires renouvelables dans les produits
        Impact.Add(RPE)
        ' Consommation des ressources secondaires renouvelables
        Impact.Add(RER)
        ' Consommation totale des ressources primaires renouvelables
        Impact.Add(RPE_total)
        ' Consommation des ressources primaires non renouvelables dans les produits
        Impact.Add(Non_RPE)
        ' Consommation des ressources secondaires non renouvelables
        Impact.Add(Non_RER)
        ' Consommation totale des ressources primaires non renouvelables
        Impact.Add(NonRPE_total)
        ' Matières secondaires
        Impact.Add(SM)
        ' Combustibles secondaires renouvelables
        Impact.Add(RSF)
        ' Combustibles secondaires non renouvelables
        Impact.Add(Non_RSF)
        ' Utilisation nette d'eau douce
        Impact.Add(NFW)
        ' Déchets dangereux éliminés
        Impact.Add(HWD)
        ' Déchets non dangereux éliminés 
        Impact.Add(Non_HWD)
        ' Déchets radioactifs éliminés
        Impact.Add(RWD)
        ' Composants destinés à la réutilisation
        Impact.Add(CR)
        ' Matériaux destinés au recyclage
        Impact.Add(MR)
        ' Matériaux destinés à la récupération d'énergie
        Impact.Add(MER)
        ' Energie fournie à l'extérieur 
        Impact.Add(EE)
    End Sub
End Class
