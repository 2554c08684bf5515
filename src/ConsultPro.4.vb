Partial Public Class ConsultPro
	Inherits System.Windows.Forms.Form
#Region "Detritus"    
#End Region    
End Class
