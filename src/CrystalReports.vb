''' <summary>
''' The five reports of frmReport. Each declares the text objects frmReport sets and shows the
''' columns of its DataSet1 table, in that table's order.
''' </summary>
Public Class CrystalReport1
	Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument
	''' <summary>CMA/CA block list by tract (DataTable0).</summary>
	Public Sub New()
		MyBase.New(New DataSet1.DataTable0DataTable, New CrystalDecisions.CrystalReports.Engine.TextObject("lblCodeOffname"))
	End Sub
End Class

Public Class CrystalReport2
	Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument
	''' <summary>CMA/CA block list by subdivision (DataTable1).</summary>
	Public Sub New()
		MyBase.New(New DataSet1.DataTable1DataTable, New CrystalDecisions.CrystalReports.Engine.TextObject("lblCodeOffname"))
	End Sub
End Class

Public Class CrystalReport3
	Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument
	''' <summary>CD block list by subdivision (DataTable2).</summary>
	Public Sub New()
		MyBase.New(New DataSet1.DataTable2DataTable, New CrystalDecisions.CrystalReports.Engine.TextObject("lblCodeOffname"))
	End Sub
End Class

Public Class CrystalReport4
	Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument
	''' <summary>FED subdivision list with the partial flag (DataTable3).</summary>
	Public Sub New()
		MyBase.New(New DataSet1.DataTable3DataTable, New CrystalDecisions.CrystalReports.Engine.TextObject("lblCodeOffname"))
	End Sub
End Class

Public Class CrystalReport5
	Inherits CrystalDecisions.CrystalReports.Engine.ReportDocument
	''' <summary>CSD tract list with totals (DataTable4).</summary>
	Public Sub New()
		MyBase.New(New DataSet1.DataTable4DataTable, _
			New CrystalDecisions.CrystalReports.Engine.TextObject("lblCodeOffname"), _
			New CrystalDecisions.CrystalReports.Engine.TextObject("Label8", "CSD UID / IDU SDR"), _
			New CrystalDecisions.CrystalReports.Engine.TextObject("Label11", "CSD type / Genre SDR"), _
			New CrystalDecisions.CrystalReports.Engine.TextObject("Label9", "CMA/CA / RMR/AR"), _
			New CrystalDecisions.CrystalReports.Engine.TextObject("Label12", "CMA/CA name / Nom RMR/AR"), _
			New CrystalDecisions.CrystalReports.Engine.TextObject("Label16", "CTs / SR"), _
			New CrystalDecisions.CrystalReports.Engine.TextObject("Label17", "Complete CTs / SR complets"), _
			New CrystalDecisions.CrystalReports.Engine.TextObject("Label18", "Partial CTs / SR partiels"))
	End Sub
End Class
