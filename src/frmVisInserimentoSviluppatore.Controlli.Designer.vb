Partial Class frmVisInserimentoSviluppatore
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnAzienda As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents pb1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents SimpleButton27 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonEdit1 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents intAnno As DevExpress.XtraEditors.CalcEdit
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ButtonEdit8 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkUltimoCESP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ButtonEdit2 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit7 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit4 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit5 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkBilancioN4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ButtonEdit6 As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents chkRettifiche As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrevisionaliPatrimoniali As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrevisionaliEconomici As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNuoviFinanziamentiBancari As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkLeasing As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkDistribuzioneUtili As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkApportoSoci As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents dtData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents chkDebitiTributari As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReportCESP As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkInserisciPianoDeiConti As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbAzienda As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkRep0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRep2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRep1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRep4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkRep3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents panelCalcolo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelUltimoCESP4 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents panelBudget As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblInserimento As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl

End Class
