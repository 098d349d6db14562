Imports UTIL.Util
Imports ClassesMisterChefNet.Classes
Imports SegurancaMisterChef
Imports CalendarioMisterChefNet
Imports System.Resources
Imports NITGEN.SDK.NBioBSP
Imports TalraRel.Fidelidade
Imports Pelvatra.PowerTouch
Imports Xceed.Chart.Standard
Imports Xceed.Chart.Core
Imports Xceed.Chart.GraphicsCore
Imports Xceed.Chart.UIControls
Imports Xceed.Chart.DataManipulation
Imports Xceed.Chart.Utilities

Partial Public Class FRM_Vendas_Cartao_Consumo
    Inherits DevExpress.XtraEditors.XtraForm

End Class
