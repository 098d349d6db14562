Partial Class Frm_Ordenacao_Produtos_Toch
    Inherits System.Windows.Forms.Form

    Friend WithEvents PWBtObservacoesDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoesSobe As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes14 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes13 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes12 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes18 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes17 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes10 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes16 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes15 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTMaisVendidos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBTEspeciais As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbOrdemAlfabeticaTodos As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbOperacoes As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PbGravarLojas As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbFim As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbCopiaOutrasLojasOrdemSubgrupo As Pelvatra.PowerTouch.PowerButtonMenuItem
    Friend WithEvents PbCopiaOutrasLojasOrdemMaisVendidos As Pelvatra.PowerTouch.PowerButtonMenuItem
End Class
