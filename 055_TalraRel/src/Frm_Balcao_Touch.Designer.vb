Partial Class Frm_Balcao_Touch
    Inherits System.Windows.Forms.Form

    Friend WithEvents PWBtGrupoSobe As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo12 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo11 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo10 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo9 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo8 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo6 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo5 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo4 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo3 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo2 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtGrupo1 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoesDesce As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoesSobe As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes14 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes7 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes13 As Pelvatra.PowerTouch.PowerButton
    Friend WithEvents PWBtObservacoes6 As Pelvatra.PowerTouch.PowerButton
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
End Class
