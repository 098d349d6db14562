Imports System.Data.SqlClient
Imports System.Management
Imports Microsoft.Win32
Imports ClassesDraveDex
Imports EmissorEletronico
Imports Microsoft.SqlServer.SmoExtended
Imports System.ServiceModel
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports Controles
Imports MenuPAF
Imports TalraRel.ConfigSistema
Imports Vintasoft.Twain
Imports TorneVan
Imports System.Drawing.Printing
Imports System.Drawing
Imports DevExpress.XtraGrid
Imports RalreTix.Models
Imports System.Random
Imports IntegracaoSocioTorcedor
Imports Util
Imports System.Transactions


Partial Public Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form


#Region "Botoes"
#End Region

End Class
