<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGestioneDati
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGestioneDati))
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonPrevisionali = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem23 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem24 = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.ButtonChiudi = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem22 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonSelezionaAzienda = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem9 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonLicenza = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonSalvaArchivio = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonManutenzione = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonModelli = New DevExpress.XtraBars.BarButtonItem()
        Me.BarPianoDeiConti = New DevExpress.XtraBars.BarButtonItem()
        Me.barLicenze = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.barNomeLicenza = New DevExpress.XtraBars.BarStaticItem()
        Me.barIDCODE = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonEsportaIdentificativo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonAssociaIdentificativo = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonCollega = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonUpload = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonGestioneDati = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonItem25 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "BP Tools"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonPrevisionali)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem23)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem25)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem24)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Azioni"
        '
        'BarButtonPrevisionali
        '
        Me.BarButtonPrevisionali.Caption = "Previsionali Economici"
        Me.BarButtonPrevisionali.Id = 38
        Me.BarButtonPrevisionali.ImageOptions.Image = CType(resources.GetObject("BarButtonPrevisionali.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonPrevisionali.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonPrevisionali.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonPrevisionali.Name = "BarButtonPrevisionali"
        Me.BarButtonPrevisionali.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "Previsionali Patrimoniali"
        Me.BarButtonItem23.Enabled = False
        Me.BarButtonItem23.Id = 119
        Me.BarButtonItem23.ImageOptions.Image = CType(resources.GetObject("BarButtonItem23.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem23.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem23.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem23.Name = "BarButtonItem23"
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Nuovi Investimenti"
        Me.BarButtonItem8.Enabled = False
        Me.BarButtonItem8.Id = 113
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Finanziamenti Bancari"
        Me.BarButtonItem13.Id = 114
        Me.BarButtonItem13.ImageOptions.Image = CType(resources.GetObject("BarButtonItem13.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem13.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem13.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Leasing"
        Me.BarButtonItem14.Enabled = False
        Me.BarButtonItem14.Id = 115
        Me.BarButtonItem14.ImageOptions.Image = CType(resources.GetObject("BarButtonItem14.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem14.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem14.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "Apporto Soci - Distribuzione Utili"
        Me.BarButtonItem24.Enabled = False
        Me.BarButtonItem24.Id = 118
        Me.BarButtonItem24.ImageOptions.Image = CType(resources.GetObject("BarButtonItem24.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem24.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem24.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem24.Name = "BarButtonItem24"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.ButtonChiudi)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        '
        'ButtonChiudi
        '
        Me.ButtonChiudi.Caption = "Chiudi"
        Me.ButtonChiudi.Id = 86
        Me.ButtonChiudi.ImageOptions.Image = CType(resources.GetObject("ButtonChiudi.ImageOptions.Image"), System.Drawing.Image)
        Me.ButtonChiudi.ImageOptions.LargeImage = CType(resources.GetObject("ButtonChiudi.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ButtonChiudi.Name = "ButtonChiudi"
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "Rettifiche Leasing"
        Me.BarButtonItem22.Id = 116
        Me.BarButtonItem22.ImageOptions.Image = CType(resources.GetObject("BarButtonItem22.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem22.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem22.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        '
        'barButtonSelezionaAzienda
        '
        Me.barButtonSelezionaAzienda.Caption = "Seleziona Azienda"
        Me.barButtonSelezionaAzienda.Id = 40
        Me.barButtonSelezionaAzienda.ImageOptions.Image = CType(resources.GetObject("barButtonSelezionaAzienda.ImageOptions.Image"), System.Drawing.Image)
        Me.barButtonSelezionaAzienda.ImageOptions.LargeImage = CType(resources.GetObject("barButtonSelezionaAzienda.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.barButtonSelezionaAzienda.Name = "barButtonSelezionaAzienda"
        Me.barButtonSelezionaAzienda.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Elenco template"
        Me.BarButtonItem1.Id = 79
        Me.BarButtonItem1.ImageOptions.Image = CType(resources.GetObject("BarButtonItem1.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem1.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem1.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Importa Dati"
        Me.BarButtonItem2.Id = 80
        Me.BarButtonItem2.ImageOptions.Image = CType(resources.GetObject("BarButtonItem2.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem2.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem2.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Elenco Importazioni"
        Me.BarButtonItem3.Id = 81
        Me.BarButtonItem3.ImageOptions.Image = CType(resources.GetObject("BarButtonItem3.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem3.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem3.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Esporta"
        Me.BarButtonItem4.Id = 82
        Me.BarButtonItem4.ImageOptions.Image = CType(resources.GetObject("BarButtonItem4.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem4.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem4.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"
        '
        'BarButtonItem6
        '
        Me.BarButtonItem6.Caption = "Elabora"
        Me.BarButtonItem6.Id = 84
        Me.BarButtonItem6.ImageOptions.Image = CType(resources.GetObject("BarButtonItem6.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem6.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem6.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        '
        'BarButtonItem7
        '
        Me.BarButtonItem7.Caption = "Inserisci su xls"
        Me.BarButtonItem7.Id = 85
        Me.BarButtonItem7.ImageOptions.Image = CType(resources.GetObject("BarButtonItem7.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem7.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem7.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "Crea modello importazione"
        Me.BarButtonItem9.Id = 87
        Me.BarButtonItem9.ImageOptions.Image = CType(resources.GetObject("BarButtonItem9.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem9.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem9.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "Budget"
        Me.BarButtonItem10.Id = 88
        Me.BarButtonItem10.ImageOptions.Image = CType(resources.GetObject("BarButtonItem10.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem10.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem10.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem10.Name = "BarButtonItem10"
        '
        'BarButtonLicenza
        '
        Me.BarButtonLicenza.Caption = "Info Licenza"
        Me.BarButtonLicenza.Id = 89
        Me.BarButtonLicenza.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonLicenza.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonLicenza.Name = "BarButtonLicenza"
        '
        'barButtonSalvaArchivio
        '
        Me.barButtonSalvaArchivio.Caption = "Salva Archivio"
        Me.barButtonSalvaArchivio.Id = 90
        Me.barButtonSalvaArchivio.ImageOptions.Image = CType(resources.GetObject("barButtonSalvaArchivio.ImageOptions.Image"), System.Drawing.Image)
        Me.barButtonSalvaArchivio.ImageOptions.LargeImage = CType(resources.GetObject("barButtonSalvaArchivio.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.barButtonSalvaArchivio.Name = "barButtonSalvaArchivio"
        '
        'barButtonManutenzione
        '
        Me.barButtonManutenzione.Caption = "Manutenzione"
        Me.barButtonManutenzione.Enabled = False
        Me.barButtonManutenzione.Id = 91
        Me.barButtonManutenzione.ImageOptions.Image = CType(resources.GetObject("barButtonManutenzione.ImageOptions.Image"), System.Drawing.Image)
        Me.barButtonManutenzione.ImageOptions.LargeImage = CType(resources.GetObject("barButtonManutenzione.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.barButtonManutenzione.Name = "barButtonManutenzione"
        '
        'BarButtonItem12
        '
        Me.BarButtonItem12.Caption = "Check Update"
        Me.BarButtonItem12.Id = 92
        Me.BarButtonItem12.ImageOptions.Image = CType(resources.GetObject("BarButtonItem12.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem12.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem12.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Preferenze"
        Me.BarButtonItem5.Id = 93
        Me.BarButtonItem5.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem5.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem5.Name = "BarButtonItem5"
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Piano dei Conti"
        Me.BarButtonItem11.Id = 94
        Me.BarButtonItem11.ImageOptions.Image = CType(resources.GetObject("BarButtonItem11.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem11.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem11.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        '
        'BarButtonModelli
        '
        Me.BarButtonModelli.Caption = "Gestione Modelli"
        Me.BarButtonModelli.Enabled = False
        Me.BarButtonModelli.Id = 96
        Me.BarButtonModelli.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonModelli.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonModelli.Name = "BarButtonModelli"
        '
        'BarPianoDeiConti
        '
        Me.BarPianoDeiConti.Caption = "Piano dei Conti"
        Me.BarPianoDeiConti.Enabled = False
        Me.BarPianoDeiConti.Id = 97
        Me.BarPianoDeiConti.ImageOptions.SvgImage = CType(resources.GetObject("BarPianoDeiConti.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarPianoDeiConti.Name = "BarPianoDeiConti"
        '
        'barLicenze
        '
        Me.barLicenze.Caption = "Licenze"
        Me.barLicenze.Id = 98
        Me.barLicenze.ImageOptions.Image = CType(resources.GetObject("barLicenze.ImageOptions.Image"), System.Drawing.Image)
        Me.barLicenze.ImageOptions.LargeImage = CType(resources.GetObject("barLicenze.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.barLicenze.Name = "barLicenze"
        '
        'BarButtonItem15
        '
        Me.BarButtonItem15.Caption = "Donwload Modelli"
        Me.BarButtonItem15.Id = 99
        Me.BarButtonItem15.ImageOptions.Image = CType(resources.GetObject("BarButtonItem15.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem15.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem15.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "Guide"
        Me.BarButtonItem16.Id = 100
        Me.BarButtonItem16.ImageOptions.Image = CType(resources.GetObject("BarButtonItem16.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem16.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem16.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        '
        'barNomeLicenza
        '
        Me.barNomeLicenza.Id = 101
        Me.barNomeLicenza.Name = "barNomeLicenza"
        '
        'barIDCODE
        '
        Me.barIDCODE.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barIDCODE.Id = 102
        Me.barIDCODE.Name = "barIDCODE"
        '
        'BarButtonEsportaIdentificativo
        '
        Me.BarButtonEsportaIdentificativo.Caption = "Esporta Identificativo"
        Me.BarButtonEsportaIdentificativo.Id = 103
        Me.BarButtonEsportaIdentificativo.ImageOptions.Image = Global.TALVOVEX.My.Resources.Resources.razzo1
        Me.BarButtonEsportaIdentificativo.Name = "BarButtonEsportaIdentificativo"
        Me.BarButtonEsportaIdentificativo.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonAssociaIdentificativo
        '
        Me.BarButtonAssociaIdentificativo.Caption = "Associa Identificativo"
        Me.BarButtonAssociaIdentificativo.Id = 104
        Me.BarButtonAssociaIdentificativo.ImageOptions.Image = Global.TALVOVEX.My.Resources.Resources.omino1
        Me.BarButtonAssociaIdentificativo.Name = "BarButtonAssociaIdentificativo"
        Me.BarButtonAssociaIdentificativo.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonCollega
        '
        Me.BarButtonCollega.Caption = "Collega Identificativo"
        Me.BarButtonCollega.Id = 105
        Me.BarButtonCollega.ImageOptions.Image = Global.TALVOVEX.My.Resources.Resources.ingranaggio1
        Me.BarButtonCollega.Name = "BarButtonCollega"
        Me.BarButtonCollega.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'BarButtonItem17
        '
        Me.BarButtonItem17.Caption = "Importa XBRL"
        Me.BarButtonItem17.Id = 106
        Me.BarButtonItem17.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem17.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem17.Name = "BarButtonItem17"
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "Elenco Importazioni"
        Me.BarButtonItem18.Id = 107
        Me.BarButtonItem18.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem18.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem18.Name = "BarButtonItem18"
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "Conversione XBRL"
        Me.BarButtonItem19.Id = 108
        Me.BarButtonItem19.ImageOptions.SvgImage = CType(resources.GetObject("BarButtonItem19.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.BarButtonItem19.Name = "BarButtonItem19"
        '
        'ButtonUpload
        '
        Me.ButtonUpload.Caption = "Upload Update"
        Me.ButtonUpload.Id = 109
        Me.ButtonUpload.ImageOptions.SvgImage = CType(resources.GetObject("ButtonUpload.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ButtonUpload.Name = "ButtonUpload"
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "Autorizza Accesso Qonnectia"
        Me.BarButtonItem20.Id = 110
        Me.BarButtonItem20.ImageOptions.Image = CType(resources.GetObject("BarButtonItem20.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem20.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem20.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Nega Accesso Qonnectia"
        Me.BarButtonItem21.Id = 111
        Me.BarButtonItem21.ImageOptions.Image = CType(resources.GetObject("BarButtonItem21.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem21.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem21.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem21.Name = "BarButtonItem21"
        '
        'ButtonGestioneDati
        '
        Me.ButtonGestioneDati.Caption = "Gestione Dati"
        Me.ButtonGestioneDati.Id = 112
        Me.ButtonGestioneDati.ImageOptions.SvgImage = CType(resources.GetObject("ButtonGestioneDati.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ButtonGestioneDati.Name = "ButtonGestioneDati"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.RibbonControl1.SearchEditItem, Me.BarButtonPrevisionali, Me.barButtonSelezionaAzienda, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem6, Me.BarButtonItem7, Me.ButtonChiudi, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonLicenza, Me.barButtonSalvaArchivio, Me.barButtonManutenzione, Me.BarButtonItem12, Me.BarButtonItem5, Me.BarButtonItem11, Me.BarButtonModelli, Me.BarPianoDeiConti, Me.barLicenze, Me.BarButtonItem15, Me.BarButtonItem16, Me.barNomeLicenza, Me.barIDCODE, Me.BarButtonEsportaIdentificativo, Me.BarButtonAssociaIdentificativo, Me.BarButtonCollega, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.ButtonUpload, Me.BarButtonItem20, Me.BarButtonItem21, Me.ButtonGestioneDati, Me.BarButtonItem8, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem22, Me.BarButtonItem24, Me.BarButtonItem23, Me.BarButtonItem25})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 121
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1})
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1022, 163)
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "Rateizzazioni Tributarie"
        Me.BarButtonItem25.Id = 120
        Me.BarButtonItem25.ImageOptions.Image = CType(resources.GetObject("BarButtonItem25.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem25.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem25.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem25.Name = "BarButtonItem25"
        '
        'frmGestioneDati
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1022, 163)
        Me.ControlBox = False
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmGestioneDati"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Gestione Dati"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonPrevisionali As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents ButtonChiudi As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonSelezionaAzienda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonLicenza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonSalvaArchivio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonManutenzione As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonModelli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPianoDeiConti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barLicenze As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barNomeLicenza As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barIDCODE As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonEsportaIdentificativo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonAssociaIdentificativo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonCollega As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonUpload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonGestioneDati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem22 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem24 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem23 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem25 As DevExpress.XtraBars.BarButtonItem
End Class
