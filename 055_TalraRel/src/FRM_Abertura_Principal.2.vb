Imports ClassesMisterChefNet.ClasseFechamentoCaixa
Imports MisterNetECF.ClasseImpressoraNaoFiscal
Imports TalraRel.FRM_ListaClientes

Partial Public Class FRM_Abertura_Principal
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "


#End Region
End Class
