''' <summary>
''' Four plain data holders with no methods, each just a set of public Double fields that other code
''' fills and reads. Class_result and Class_resultBridge keep per-item amounts next to a Total
''' field. Class_ResultDebug keeps six H/C pairs. Class_ResultUsePhase keeps per-month arrays beside
''' the scalar sums Qnd, Qdelivered and Qprim.
''' </summary>
Public Class Class_result
	'RESULTS PHASE 3 STRUCTURE
	Public ConcreteFloors As Double = 0
	Public SteelSheets As Double = 0
	Public ConcreteStructure As Double = 0
	Public SteelReinforcement As Double = 0
	Public SteelBeams As Double = 0
	Public SteelColumns As Double = 0
	Public SteelStudsBolts As Double = 0
	Public PlateConnections As Double = 0
	Public WoodBeams As Double = 0
	Public WoodColumns As Double = 0
	Public Transport As Double = 0
	Public MacroComponent As Double = 0
	Public Heating As Double = 0
	Public Cooling As Double = 0
	Public DHW As Double = 0

	'RESULTS TOTAL
	Public Total As Double = 0
End Class
''' <summary>
''' These fields have no initializer, but as Double members they still start at 0, the same as the
''' explicit zeros in Class_result.
''' </summary>
Public Class Class_resultBridge
	'RESULTS PHASE 3 STRUCTURE
	Public SteelProfiles As Double
	Public SteelStuds As Double
	Public SteelPlates As Double
	Public SteelOtherSections As Double
	Public SteelOtherRebars As Double

	Public ConcreteStructure As Double
	Public SteelReinforcement As Double

	'RESULTS PHASE 4 USE
	Public Transport As Double

    'RESULTS TOTAL
    Public Total As Double
End Class

Public Class Class_ResultDebug
    Public Hg_H As Double
    Public Hg_C As Double
    Public Hpi_H As Double
    Public Hpi_C As Double
    Public Hpe_H As Double
    Public Hpe_C As Double
End Class


Public Class Class_ResultUsePhase
	'name of components + type (wall, roof, etc.) + orientation (South, North, East, West) + Month (Jan, ...., Dez)
	Public Qtr_walls(12) As Double
	Public Qtr_glazing(12) As Double
	Public Qtr_ext_floor(12) As Double
	Public Qtr_roof(12) As Double
	Public Qtr_pitchedroof(12) As Double
	Public Qtr_ground(12) As Double
	Public Qtr(12) As Double

	Public Qve(12) As Double

	Public Qint(12) As Double

	Public Qsol_glazing(12) As Double
	Public Qsol_walls(12) As Double

	Public Qmonth(12) As Double
	Public Qnd As Double
	Public Qdelivered As Double
	Public Qprim As Double

End Class
