Imports Stimulsoft.Controls
Partial Public Class FRM_Pagamento
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PbMenuConsultaCheque As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents ControleTeclado1 As TecladoTouch.ControleTeclado
    Friend WithEvents PbMenuFidelidade As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCancelaDivideCupom As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuDivideCupom As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuCalculadora As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbHiperCardTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbTEFTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PnNaoTouch As StiGroupBox
    Friend WithEvents PnTouch As StiGroupBox
    Friend WithEvents pbEvitaErro As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PwBtOperacaoTouch As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents pbMenuFidelidadeWeb As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbMenuFuncao As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents IO1 As AxIOLib.AxIO
End Class
