<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAvvio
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
    Private components As System.ComponentModel.IContainer = Nothing

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAvvio))
        Me.RibbonControl1 = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarButtonNuovo = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonSelezionaAzienda = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem7 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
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
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonPackages = New DevExpress.XtraBars.BarButtonItem()
        Me.RibbonPage1 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonDati01 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonXBRL = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonGestioneDati = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup4 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage3 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup7 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPage2 = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me.RibbonModelli = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonLicenze = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup5 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonStatusBar1 = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SplashScreenManager2 = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(Global.TALVOVEX.WaitForm2), True, True)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.RibbonPageGroup6 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.BarButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonElencoAggiornamenti = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RibbonControl1
        '
        Me.RibbonControl1.AllowMinimizeRibbon = False
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonNuovo, Me.barButtonSelezionaAzienda, Me.BarButtonItem1, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem6, Me.BarButtonItem7, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.BarButtonLicenza, Me.barButtonSalvaArchivio, Me.barButtonManutenzione, Me.BarButtonItem12, Me.BarButtonItem5, Me.BarButtonItem11, Me.BarButtonModelli, Me.BarPianoDeiConti, Me.barLicenze, Me.BarButtonItem15, Me.BarButtonItem16, Me.barNomeLicenza, Me.barIDCODE, Me.BarButtonEsportaIdentificativo, Me.BarButtonAssociaIdentificativo, Me.BarButtonCollega, Me.BarButtonItem17, Me.BarButtonItem18, Me.BarButtonItem19, Me.ButtonUpload, Me.BarButtonItem20, Me.BarButtonItem21, Me.ButtonGestioneDati, Me.BarButtonItem13, Me.ButtonPackages, Me.ButtonElencoAggiornamenti})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 116
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage3, Me.RibbonPage2})
        Me.RibbonControl1.ShowQatLocationSelector = False
        Me.RibbonControl1.Size = New System.Drawing.Size(1178, 163)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        '
        'BarButtonNuovo
        '
        Me.BarButtonNuovo.Caption = "Nuova Azienda"
        Me.BarButtonNuovo.Id = 38
        Me.BarButtonNuovo.ImageOptions.Image = CType(resources.GetObject("BarButtonNuovo.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonNuovo.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonNuovo.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonNuovo.Name = "BarButtonNuovo"
        Me.BarButtonNuovo.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'barButtonSelezionaAzienda
        '
        Me.barButtonSelezionaAzienda.Caption = "Seleziona Azienda"
        Me.barButtonSelezionaAzienda.Id = 40
        Me.barButtonSelezionaAzienda.ImageOptions.Image = CType(resources.GetObject("barButtonSelezionaAzienda.ImageOptions.Image"), System.Drawing.Image)
        Me.barButtonSelezionaAzienda.ImageOptions.LargeImage = CType(resources.GetObject("barButtonSelezionaAzienda.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.barButtonSelezionaAzienda.Name = "barButtonSelezionaAzienda"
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
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Esci"
        Me.BarButtonItem8.Id = 86
        Me.BarButtonItem8.ImageOptions.Image = CType(resources.GetObject("BarButtonItem8.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem8.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem8.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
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
        Me.BarPianoDeiConti.Caption = "Gestione Piani dei Conti"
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
        Me.BarButtonItem15.Caption = "Download Modelli"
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
        Me.BarButtonItem20.Caption = "Autorizza Accesso Nordalin"
        Me.BarButtonItem20.Id = 110
        Me.BarButtonItem20.ImageOptions.Image = CType(resources.GetObject("BarButtonItem20.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem20.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem20.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "Nega Accesso Nordalin"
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
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Verifica Aggiornamenti"
        Me.BarButtonItem13.Id = 113
        Me.BarButtonItem13.ImageOptions.Image = CType(resources.GetObject("BarButtonItem13.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem13.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem13.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem13.Name = "BarButtonItem13"
        '
        'ButtonPackages
        '
        Me.ButtonPackages.Caption = "Packages"
        Me.ButtonPackages.Enabled = False
        Me.ButtonPackages.Id = 114
        Me.ButtonPackages.ImageOptions.Image = CType(resources.GetObject("ButtonPackages.ImageOptions.Image"), System.Drawing.Image)
        Me.ButtonPackages.ImageOptions.LargeImage = CType(resources.GetObject("ButtonPackages.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.ButtonPackages.Name = "ButtonPackages"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup1, Me.RibbonDati01, Me.RibbonXBRL, Me.RibbonGestioneDati, Me.RibbonPageGroup3, Me.RibbonPageGroup4})
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "BP Tools"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonNuovo)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.barButtonSelezionaAzienda)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.Text = "Aziende"
        '
        'RibbonDati01
        '
        Me.RibbonDati01.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonDati01.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonDati01.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonDati01.Name = "RibbonDati01"
        Me.RibbonDati01.Text = "Importazione Dati"
        '
        'RibbonXBRL
        '
        Me.RibbonXBRL.ItemLinks.Add(Me.BarButtonItem17)
        Me.RibbonXBRL.ItemLinks.Add(Me.BarButtonItem18)
        Me.RibbonXBRL.ItemLinks.Add(Me.BarButtonItem19)
        Me.RibbonXBRL.Name = "RibbonXBRL"
        Me.RibbonXBRL.Text = "Importazione Dati XBRL Semplificato"
        '
        'RibbonGestioneDati
        '
        Me.RibbonGestioneDati.ItemLinks.Add(Me.ButtonGestioneDati)
        Me.RibbonGestioneDati.Name = "RibbonGestioneDati"
        Me.RibbonGestioneDati.Text = "Dati"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem6)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup3.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.Text = "Esporta dati"
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup2, Me.RibbonPageGroup7})
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "ALTRI SERVIZI"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonItem1)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonEsportaIdentificativo)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonAssociaIdentificativo)
        Me.RibbonPageGroup2.ItemLinks.Add(Me.BarButtonCollega)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.Text = "Altro"
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barButtonManutenzione)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.barButtonSalvaArchivio)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem20)
        Me.RibbonPageGroup7.ItemLinks.Add(Me.BarButtonItem21)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.Text = "Procedure di servizio"
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonModelli, Me.RibbonLicenze, Me.RibbonPageGroup5})
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Utilità e Info Licenza"
        '
        'RibbonModelli
        '
        Me.RibbonModelli.ItemLinks.Add(Me.BarButtonModelli)
        Me.RibbonModelli.ItemLinks.Add(Me.BarPianoDeiConti)
        Me.RibbonModelli.Name = "RibbonModelli"
        Me.RibbonModelli.Text = "Modelli e PDC"
        '
        'RibbonLicenze
        '
        Me.RibbonLicenze.ItemLinks.Add(Me.barLicenze)
        Me.RibbonLicenze.ItemLinks.Add(Me.ButtonUpload)
        Me.RibbonLicenze.ItemLinks.Add(Me.ButtonPackages)
        Me.RibbonLicenze.Name = "RibbonLicenze"
        Me.RibbonLicenze.Text = "LIC"
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonLicenza)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.ButtonElencoAggiornamenti)
        Me.RibbonPageGroup5.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        '
        'RibbonStatusBar1
        '
        Me.RibbonStatusBar1.ItemLinks.Add(Me.barNomeLicenza)
        Me.RibbonStatusBar1.ItemLinks.Add(Me.barIDCODE)
        Me.RibbonStatusBar1.Location = New System.Drawing.Point(0, 331)
        Me.RibbonStatusBar1.Name = "RibbonStatusBar1"
        Me.RibbonStatusBar1.Ribbon = Me.RibbonControl1
        Me.RibbonStatusBar1.Size = New System.Drawing.Size(1178, 28)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.TALVOVEX.My.Resources.Resources.logobpexcel300x80
        Me.PictureBox1.Location = New System.Drawing.Point(446, 207)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(302, 87)
        Me.PictureBox1.TabIndex = 1
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'SplashScreenManager2
        '
        Me.SplashScreenManager2.ClosingDelay = 500
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.Text = "RibbonPageGroup6"
        '
        'BarButtonItem14
        '
        Me.BarButtonItem14.Caption = "Piano dei Conti BPExcel"
        Me.BarButtonItem14.Id = 94
        Me.BarButtonItem14.ImageOptions.Image = CType(resources.GetObject("BarButtonItem14.ImageOptions.Image"), System.Drawing.Image)
        Me.BarButtonItem14.ImageOptions.LargeImage = CType(resources.GetObject("BarButtonItem14.ImageOptions.LargeImage"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        '
        'ButtonElencoAggiornamenti
        '
        Me.ButtonElencoAggiornamenti.Caption = "Elenco Aggiornamenti Installati"
        Me.ButtonElencoAggiornamenti.Id = 115
        Me.ButtonElencoAggiornamenti.ImageOptions.SvgImage = CType(resources.GetObject("ButtonElencoAggiornamenti.ImageOptions.SvgImage"), DevExpress.Utils.Svg.SvgImage)
        Me.ButtonElencoAggiornamenti.Name = "ButtonElencoAggiornamenti"
        '
        'frmAvvio
        '
        Me.Appearance.BackColor = System.Drawing.Color.White
        Me.Appearance.Options.UseBackColor = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1178, 359)
        Me.Controls.Add(Me.RibbonStatusBar1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.RibbonControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.IconOptions.Icon = CType(resources.GetObject("frmAvvio.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmAvvio"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BP Tools"
        CType(Me.RibbonControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarButtonNuovo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonSelezionaAzienda As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonDati01 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SplashScreenManager2 As DevExpress.XtraSplashScreen.SplashScreenManager
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonLicenza As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage2 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents barButtonSalvaArchivio As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonManutenzione As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonModelli As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonModelli As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarPianoDeiConti As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barLicenze As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonLicenze As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem16 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barNomeLicenza As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents barIDCODE As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonEsportaIdentificativo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonAssociaIdentificativo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonCollega As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonXBRL As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPage3 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonUpload As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem20 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem21 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonGestioneDati As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonGestioneDati As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonPackages As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ButtonElencoAggiornamenti As DevExpress.XtraBars.BarButtonItem

End Class
