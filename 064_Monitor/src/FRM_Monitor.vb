' Declares the controls and private state of a Windows Forms monitor window that is built mainly
' from DevExpress panels and buttons. Most controls belong to six families numbered 1 through 18:
' pnlPaineis, lblCodigo, btnNomeProduto, btnQtdeSolicitada, btnQtdeEntregue and btnObservacao. The
' declarations are not in numeric order, so search for a member by its suffix rather than by its
' position in the list. A tray notify icon, a Windows Forms timer, a picture box and the btnFim
' and btnRestaurar buttons sit beside these families. Three private fields hold a string and two
' ArrayLists for the rest of the partial class, and every field declared WithEvents can have
' handlers bound with Handles clauses in any part of the class.
Imports System.ComponentModel
Imports Util

Partial Public Class FRM_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Unlike the other controls, the tray icon is Private, so only code inside FRM_Monitor can
    ''' reach it. Because it is declared WithEvents, assigning a different NotifyIcon to this field
    ''' moves every Handles-bound handler onto the new object and detaches them from the old one.
    ''' </summary>
    Private WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' btnFim and btnRestaurar are the only buttons outside the numbered families. Being Friend,
    ''' they can be reached from any code in the same assembly, not just from this form.
    ''' </summary>
    Friend WithEvents btnFim As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnRestaurar As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The btnNomeProduto family has one member for each suffix from 1 to 18. Removing or renaming
    ''' one member would break any Handles clause elsewhere in the class that names it.
    ''' </summary>
    Friend WithEvents btnNomeProduto18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNomeProduto1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The btnQtdeSolicitada family also covers suffixes 1 to 18 in scrambled order. Being
    ''' SimpleButton controls, they show their Text as a caption that cannot be edited, not as an
    ''' input field.
    ''' </summary>
    Friend WithEvents btnQtdeSolicitada15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeSolicitada4 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' From here the btnObservacao and btnQtdeEntregue declarations alternate. btnObservacao1 comes
    ''' first and btnQtdeEntregue1 comes last, and each family still totals exactly 18 members.
    ''' </summary>
    Friend WithEvents btnObservacao1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnObservacao2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQtdeEntregue1 As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Components added to this container are disposed together when the container is disposed. Any
    ''' non-visual component placed in it is therefore released with the form rather than needing
    ''' its own cleanup.
    ''' </summary>
    Private components As IContainer
    ''' <summary>
    ''' PanelControlPedidos is a DevExpress panel declared separately from the numbered pnlPaineis
    ''' panels.
    ''' </summary>
    Friend WithEvents PanelControlPedidos As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The pnlPaineis panels run from 1 to 18, like the other families, in the scrambled order
    ''' pnlPaineis1, 6, 2, 5, 4, 3, 7, 13 and so on.
    ''' </summary>
    Friend WithEvents pnlPaineis1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis6 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis2 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The lblCodigo family uses standard Windows Forms labels rather than DevExpress controls, so
    ''' each numbered group mixes controls from both libraries.
    ''' </summary>
    Friend WithEvents lblCodigo1 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo2 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo3 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo4 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo5 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo6 As System.Windows.Forms.Label
    Friend WithEvents pnlPaineis5 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis3 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so a Tick handler can update
    ''' labels and buttons directly without Invoke. For the same reason, a slow handler freezes the
    ''' window until it returns.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pnlPaineis7 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis10 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis9 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis8 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis16 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis15 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis14 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis12 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis11 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis18 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlPaineis17 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodigo7 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo10 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo9 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo8 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo12 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo11 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo13 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo16 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo15 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo14 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo18 As System.Windows.Forms.Label
    Friend WithEvents lblCodigo17 As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the only picture box declared on the form.
    ''' </summary>
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' This string is Nothing until some other member of the class assigns it.
    ''' </summary>
    Private local As String
    ''' <summary>
    ''' locais and cozinhas are untyped ArrayLists, so each element comes back as Object and must be
    ''' cast before use. Both fields start as Nothing, and calling a member on either before it is
    ''' assigned throws NullReferenceException.
    ''' </summary>
    Private locais As ArrayList
    Private cozinhas As ArrayList

End Class
