Imports Stimulsoft.Controls
Imports Stimulsoft.Base
Imports System
Imports System.Drawing
Imports System.Drawing.Color
Imports System.Drawing.Bitmap
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Windows.Forms.Control
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports TalraRel.ClassesMisterChef.Sistema
Imports TalraRel.ClassesMisterChef.Validadores
Imports TalraRel.ClassesMisterChef.Definicoes
Imports TalraRel.ClassesMisterChef.Comprovantes
Imports TalraRel.ClassesMisterChef.Basicas
Imports TalraRel.ClassesMisterChef.Utilidades
Imports TalraRel.ClassesMisterChef.Produtos
Imports TalraRel.ClassesMisterChef.Pessoas
Imports TalraRel.ClassesMisterChef.Estoque
Imports Util
Imports Controles


Partial Public Class FRM_Inventario
    Inherits DevExpress.XtraEditors.XtraForm


#Region " Windows Form Designer generated code "

#End Region

End Class
