' Declares the fields behind a Windows Forms settings dialog for SAT, inheriting from Form:
' DevExpress bar-menu items, four tab pages, Stimulsoft and DevExpress editors, labels and
' buttons, a shared helper object, and two private SAT objects. Every control field is WithEvents,
' while the helper, the components container and the two private objects are not. Option Strict
' Off lets this class use late binding and implicit narrowing conversions without compile errors,
' so type mismatches surface at run time instead.
Option Strict Off
Option Explicit On

Partial Public Class FRM_Configuracoes_SAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declaring these controls WithEvents lets methods attach to their events with Handles
    ''' clauses. Assigning a different object to one of these fields moves those handlers from the
    ''' old object to the new one.
    ''' </summary>
    Friend WithEvents bmrMenu As DevExpress.XtraBars.BarManager
    ''' <summary>
    ''' The bar itself is a separate object from the BarManager above it, and the bar's item fields
    ''' that follow are distinct objects too.
    ''' </summary>
    Friend WithEvents barMenu As DevExpress.XtraBars.Bar
    Friend WithEvents cboMenuOperacoes As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuGravar As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' DefaultLookAndFeel is the DevExpress component that sets the default skin for DevExpress
    ''' controls, so its settings reach beyond this menu.
    ''' </summary>
    Friend WithEvents dlfMenu As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents btnFim As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' DevExpress places docked bars inside these four dock controls, one for each form edge.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents cbModeloSat As Stimulsoft.Controls.StiComboBox
    Friend WithEvents lblModeloSAT As System.Windows.Forms.Label
    Friend WithEvents tab As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabParametrosGerais As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gbTela As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents chkApresentarTextoLeiOlhoNoImposto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' This path field, like the network, password and activation-code fields below, is typed
    ''' Controles.TextoNumerico, so any input rule of that control type applies to all of them
    ''' equally.
    ''' </summary>
    Friend WithEvents txtCaminhoBackupExtratos As Controles.TextoNumerico
    Friend WithEvents pbLogomarca As System.Windows.Forms.PictureBox
    Friend WithEvents chkExibirLogomarca As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabInterfaceRede As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents gbIntefaceRede As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtDNS2 As Controles.TextoNumerico
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDNS1 As Controles.TextoNumerico
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtGateway As Controles.TextoNumerico
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMascara As Controles.TextoNumerico
    Friend WithEvents txtSenha As Controles.TextoNumerico
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbSeguranca As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtIP As Controles.TextoNumerico
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtNomeDaRedeSemFio As Controles.TextoNumerico
    Friend WithEvents cbTipoDaLan As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbTipoDeInterfaceDeRede As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoAtivacao_InterfaceDeRede As Controles.TextoNumerico
    Friend WithEvents tabTrocarCodigoAtivacao As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents StiGroupBox2 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtConfirmarNovoCodigoDeAtivacao As Controles.TextoNumerico
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtNovoCodigoDeAtivacao As Controles.TextoNumerico
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoAtivacao_TrocarCodigoAtivacao As Controles.TextoNumerico
    Friend WithEvents StiGroupBox3 As Stimulsoft.Controls.StiGroupBox
    ''' <summary>
    ''' Windows Forms makes RadioButtons that share a parent container mutually exclusive. Whether
    ''' this pair excludes each other therefore depends on which container each is added to.
    ''' </summary>
    Friend WithEvents rbCodigoDeAtivacaoDeEmergencia As System.Windows.Forms.RadioButton
    Friend WithEvents rbCodigoDeAtivacao As System.Windows.Forms.RadioButton
    Friend WithEvents tabAtivarSAT As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents StiGroupBox4 As Stimulsoft.Controls.StiGroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoAtivacao_AtivarSAT As Controles.TextoNumerico
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtConfirmacaoCodigoAtivacao_AtivarSAT As Controles.TextoNumerico
    Friend WithEvents StiGroupBox5 As Stimulsoft.Controls.StiGroupBox
    ''' <summary>
    ''' These three RadioButtons follow the same parent-container rule: only those sharing a parent
    ''' exclude one another.
    ''' </summary>
    Friend WithEvents rbRenovarCertificado As System.Windows.Forms.RadioButton
    Friend WithEvents rbICPBrasil As System.Windows.Forms.RadioButton
    Friend WithEvents rbACSat As System.Windows.Forms.RadioButton
    Friend WithEvents btnSelecionarImagem As Stimulsoft.Controls.StiButton
    Friend WithEvents btnOK As Stimulsoft.Controls.StiButton
    Friend WithEvents btnTrocar As Stimulsoft.Controls.StiButton
    Friend WithEvents cbPortaSerialSat As Stimulsoft.Controls.StiComboBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtCodigoAtivacao As Controles.TextoNumerico
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkPerguntarImpressoReduzido As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnConfigurar As Stimulsoft.Controls.StiButton
    Friend WithEvents btnConfigurarProxy As Stimulsoft.Controls.StiButton
    Friend WithEvents txtCaminhoRetorno As Controles.TextoNumerico
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboMenuSat As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnMenuSAT_ConsultarSAT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSAT_TesteFimAFim As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSAT_ConsultarStatusOperacional As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSAT_AtualizarSoftwareBasico As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSAT_ExtrairLogs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSAT_BloquearSAT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnMenuSAT_DesbloquearSAT As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Two separate ImageList fields exist. An image index means something only within the list it
    ''' was taken from.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents imlMenu As System.Windows.Forms.ImageList
    Friend WithEvents Label21 As System.Windows.Forms.Label
    ''' <summary>
    ''' Unlike the other text inputs declared here, this is a plain Windows Forms TextBox rather
    ''' than Controles.TextoNumerico. Members that exist only on TextoNumerico cannot be used with
    ''' it.
    ''' </summary>
    Friend WithEvents txtAssinaturaDigitalCNPJs As System.Windows.Forms.TextBox
    Friend WithEvents txtNomeDLL As Controles.TextoNumerico
    Friend WithEvents lblNomeDLL As System.Windows.Forms.Label
    Friend WithEvents txtAssinaturaDigitalHomologacao As Controles.TextoNumerico
    Friend WithEvents lblAssinaturaDigitalHomologacao As System.Windows.Forms.Label
    Friend WithEvents txtCnpjEmpresaDesenvolvedoraHomologacao As Controles.TextoNumerico
    Friend WithEvents lblCnpjEmpresaDesenvolvedoraHomologacao As System.Windows.Forms.Label
    Friend WithEvents txtVersaoLayout As Controles.TextoNumerico
    Friend WithEvents lblVersaoLayout As System.Windows.Forms.Label
    Friend WithEvents chkAmbienteHomologacao As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtCNPJLoja As Controles.TextoNumerico
    ''' <summary>
    ''' Being WithEvents, this button's Click can be handled through a Handles clause. Replacing the
    ''' field's object moves that handler to the new button.
    ''' </summary>
    Friend WithEvents btnGerarAssinatura As Stimulsoft.Controls.StiButton

    ''' <summary>
    ''' This is a Public field, so any code holding the form can replace it. It is Nothing until
    ''' something assigns it.
    ''' </summary>
    Public ComCLS As ClassesMisterChefNet.ClasseFuncoesGerais

    ''' <summary>
    ''' Windows Forms forms keep components that are not controls in this container so they can be
    ''' disposed together. It is not WithEvents and stays Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "Váriaveis"

    ''' <summary>
    ''' Private and not WithEvents, so only code of this class can reach it and its events cannot be
    ''' bound through Handles. It is Nothing until assigned, and any member access before then
    ''' throws a NullReferenceException.
    ''' </summary>
    Private _menuSAT As ElroTor.MenuSat.MenuSat
    ''' <summary>
    ''' Same access and initial state as _menuSAT: private, Nothing until assigned, and not declared
    ''' WithEvents.
    ''' </summary>
    Private _sat As ElroTor.SatGenerico

#End Region

End Class
