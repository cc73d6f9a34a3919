Public Class Class_Impact

    Public parametre As Class_parameter
    Public ResModuleA, ResModuleB, ResModuleC, ResModuleD As Class_result
    Public ResTotalAtoC, ResTotalAtoD As Class_result
    Public ResBrModuleA, ResBrModuleC, ResBrModuleD As Class_resultBridge 'Boundary A >> B et B >> C est impossible a calculer, donc pas de resultats.
    Public ResBrTotalAtoC, ResBrTotalAtoD As Class_resultBridge 'Boundary A >> B et B >> C est impossible a calculer, donc pas de resultats.

    ''' <summary>
    ''' Every result object is created here, so no result field is Nothing after construction. The
    ''' parameters are initialised for the given impact type.
    ''' </summary>
    Public Sub New(Type As Enu_TypeImpact)
        parametre = New Class_parameter
        parametre.Init(Type)
        '
        ResModuleA = New Class_result
        ResModuleB = New Class_result
        ResModuleC = New Class_result
        ResModuleD = New Class_result
        '
        ResTotalAtoC = New Class_result
        ResTotalAtoD = New Class_result
        '
        ResBrModuleA = New Class_resultBridge
        ResBrModuleC = New Class_resultBridge
        ResBrModuleD = New Class_resultBridge
        '
        ResBrTotalAtoC = New Class_resultBridge
        ResBrTotalAtoD = New Class_resultBridge
    End Sub


End Class
