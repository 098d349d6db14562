' Declares part of a DevExpress form class holding one designer-created button field.
Imports DevExpress.XtraEditors

Partial Public Class FRM_Vendas_Mesas_Final
	Inherits XtraForm

#Region " Código gerado pelo Windows Form Designer "

	''' <summary>
	''' WithEvents lets this class's methods handle the button's events with Handles.
	''' </summary>
	Friend WithEvents PwBtVersaoSelleRio As Pelvatra.PowerTouch.PowerButton

#End Region

End Class
