''' <summary>
''' Floor deck type. Epaisseur and mSurf are parallel lists, and index i in both describes the same
''' geometry variant.
''' </summary>
Public Class Cls_Bac

    'pour un bac, la géométrie est décrite par l'épaisseur et la masse surfacique, 
    Public Type As Enu_TypeFloor 'type de bac
    Public Label As String                 'nom du bac affiché dans l'interface
    'pour chaque bac, on peut avoir plusieurs variantes de géométrie
    'les deux tableaux suivant représenteront ces variantes, par exemple hyp1, hyp2, hyp3 pour A1,
    'A1, A2 pour A2 ...
    Public Epaisseur As List(Of Double)      'épaisseur de la dalle
    Public mSurf As List(Of Double)           'masse surfacique totale des hourdis

    'Attributs supplémentaires pour les BACS
    Public dSlabMin As Double  'Epaisseur minimum de la sous-dalle
    Public vConSlabMin As Double 'Volume minimal du béton de cette sous-dalle au m2

    'création d'un bac avec un type, un nom, une épaisseur et une masse surfacique
    Public Sub New(ByVal TBac As Enu_TypeFloor, ByVal Etiquette As String, ByVal Ep As Double,
                   ByVal mSurfLoc As Double, ByVal dSlab As Double, ByVal vCons As Double)
        'Le type est invariable ici
        Type = TBac
        'Le nom est invariable ici
        Label = Etiquette
        'Epaisseur et masse surfacique sont des listes
        Epaisseur = New List(Of Double)
        Epaisseur.Add(Ep)
        mSurf = New List(Of Double)
        mSurf.Add(mSurfLoc)
        'Pas besoin de liste pour dSlabMin & vConSlabMin
        dSlabMin = dSlab
        vConSlabMin = vCons
    End Sub

    'Default constructor for BacListReduce
    Public Sub New()
        Epaisseur = New List(Of Double)
        mSurf = New List(Of Double)
        ' One zero variant is added so that index 0 exists in both lists.
        Epaisseur.Add(0)
        mSurf.Add(0)
        Label = ""
        Type = Enu_TypeFloor.PlainSlab
    End Sub

    'ajoute une variante à un bac
    Public Sub AddVariante(ByVal Ep As Double, ByVal mSurfLoc As Double)
        Epaisseur.Add(Ep)
        mSurf.Add(mSurfLoc)
    End Sub
    'version avec paramètres Boolean modif et Cls_Bac
    Public Sub TransfertFrom(ByRef MyBac As Cls_Bac, ByRef lModif As Boolean)
        'valeur 'True' implique modification des données projet
        If Me.Type <> MyBac.Type Then
            ' lModif is only ever set to True, never reset, so the caller must start it at False.
            ' Changes of thickness, mass or slab values are not flagged. Only Type and Label
            ' count.
            lModif = True
        End If
        If Me.Label <> MyBac.Label Then
            lModif = True
        End If
        'Pas de variante acceptées
        Me.Type = MyBac.Type
        Me.Label = MyBac.Label
        Me.Epaisseur.Clear()
        ' Raises an exception if the source has no variant. Only the first variant is kept, and
        ' any others are dropped.
        Me.Epaisseur.Add(MyBac.Epaisseur(0))
        Me.mSurf.Clear()
        Me.mSurf.Add(MyBac.mSurf(0))
        Me.dSlabMin = MyBac.dSlabMin
        Me.vConSlabMin = MyBac.vConSlabMin

    End Sub
    'Version with only parameter Cls_Bac (used in tests modules)
    'Si le projet ne contient pas de bac, on ne peut pas faire de test
    'Il en contient un seul par défaut en initialisation
    Public Sub TransfertFrom(MyBac As Cls_Bac)
        'Faire en sorte d'éviter CountList=0 INDEX OUT OF RANGE
        Dim Thickness As Double
        ' An empty source list gives 0 instead of an index exception.
        If MyBac.Epaisseur.Count = 0 Then
            Thickness = 0 'Index out of range
        Else
            Thickness = MyBac.Epaisseur(0)
        End If
        'Faire en sorte d'éviter CountList=0 INDEX OUT OF RANGE
        Dim MSuf As Double
        If MyBac.mSurf.Count = 0 Then
            MSuf = 0 'Index out of range
        Else
            MSuf = MyBac.mSurf(0)
        End If

        ' The values were read before the lists are cleared, so passing this same object as MyBac
        ' keeps its first variant.
        Me.Type = MyBac.Type
        Me.Label = MyBac.Label
        Me.Epaisseur.Clear()
        Me.mSurf.Clear()
        Me.dSlabMin = MyBac.dSlabMin
        Me.vConSlabMin = MyBac.vConSlabMin
        Me.Epaisseur.Add(Thickness)
        Me.mSurf.Add(MSuf)
    End Sub

    'renvoie l'index de l'épaisseur saisie
    Public Function GetIndiceEpaisseur(ByVal Epaisseur As Double) As Integer
        ' Exact Double equality is used, so a thickness computed differently may not be found.
        ' Returns the first match, or -1 when the list is empty or holds no match.
        Dim i As Integer, Trouve As Boolean
        i = -1
        Trouve = False
        While Not Trouve And i < Me.Epaisseur.Count - 1
            i = i + 1
            Trouve = (Me.Epaisseur(i) = Epaisseur)
        End While

        If Trouve Then
            GetIndiceEpaisseur = i
        Else
            GetIndiceEpaisseur = -1
        End If

    End Function

End Class
