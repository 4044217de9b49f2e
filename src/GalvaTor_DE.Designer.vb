Partial Class GalvaTor
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GalvaTor))
        Me.pan_Navi = New System.Windows.Forms.Panel()
        Me.tx_00_ID = New System.Windows.Forms.MaskedTextBox()
        Me.bt_00_Quelle = New System.Windows.Forms.Button()
        Me.tx_001_ID = New System.Windows.Forms.TextBox()
        Me.bt_00_DB = New System.Windows.Forms.Button()
        Me.bt_00_Todo = New System.Windows.Forms.Button()
        Me.bt_00_Orte = New System.Windows.Forms.Button()
        Me.bt_00_Para = New System.Windows.Forms.Button()
        Me.bt_00_List = New System.Windows.Forms.Button()
        Me.bt_00_Search = New System.Windows.Forms.Button()
        Me.bt_00_His = New System.Windows.Forms.Button()
        Me.bt_00_ID = New System.Windows.Forms.Button()
        Me.lbl_00_ID = New System.Windows.Forms.Label()
        Me.bt_00_Del = New System.Windows.Forms.Button()
        Me.bt_00_Neu = New System.Windows.Forms.Button()
        Me.bt_00_Last = New System.Windows.Forms.Button()
        Me.bt_00_Next = New System.Windows.Forms.Button()
        Me.bt_00_Before = New System.Windows.Forms.Button()
        Me.bt_00_First = New System.Windows.Forms.Button()
        Me.mn_Datei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn1_DB_Auswahl = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn1_DB_Neu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn1_Import = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn131 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn132 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn1_Export = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn141 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn1_Drucker = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn1_Monitor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn16_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn16_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn16_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn1_ProgEnde = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Bearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn2_Person_Neu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn2_Person_Ändern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn2_Person_Löschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn2_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn2_Konsistenz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Listen = New System.Windows.Forms.ToolStripMenuItem()
        Me.List_NF = New System.Windows.Forms.ToolStripMenuItem()
        Me.Vorfahrenliste = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Grafik = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Aufgaben = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Util = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Parameter = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Util_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_Hilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.pan_Daten = New System.Windows.Forms.Panel()
        Me.spc1 = New System.Windows.Forms.SplitContainer()
        Me.pan_OK = New System.Windows.Forms.Panel()
        Me.bt_xx_Cancel = New System.Windows.Forms.Button()
        Me.bt_xx_OK = New System.Windows.Forms.Button()
        Me.tb1 = New System.Windows.Forms.TabControl()
        Me.Tab_Grund = New System.Windows.Forms.TabPage()
        Me.lbl_10_SDat_P1 = New System.Windows.Forms.Label()
        Me.lbl_10_SDat_P2 = New System.Windows.Forms.Label()
        Me.lbl_10_GDat_P2 = New System.Windows.Forms.Label()
        Me.lbl_10_GDat_P1 = New System.Windows.Forms.Label()
        Me.lbl_10_ISUrk2 = New System.Windows.Forms.Label()
        Me.lbl_10_ISurk = New System.Windows.Forms.Label()
        Me.lbl_10_IGurk2 = New System.Windows.Forms.Label()
        Me.lbl_10_IGurk = New System.Windows.Forms.Label()
        Me.bt_10_QS2 = New System.Windows.Forms.Button()
        Me.bt_10_QS1 = New System.Windows.Forms.Button()
        Me.bt_10_QG2 = New System.Windows.Forms.Button()
        Me.bt_10_QG1 = New System.Windows.Forms.Button()
        Me.lbl_10_SDat_Art = New System.Windows.Forms.Label()
        Me.bt_10_12_SDat = New System.Windows.Forms.Button()
        Me.cbx_10_SDat = New System.Windows.Forms.ComboBox()
        Me.bt_10_08_GDat = New System.Windows.Forms.Button()
        Me.cbx_10_GDat = New System.Windows.Forms.ComboBox()
        Me.lbl_10_GDat_Art = New System.Windows.Forms.Label()
        Me.bt_10_07_Titel = New System.Windows.Forms.Button()
        Me.bt_10_05_Rufname = New System.Windows.Forms.Button()
        Me.tx_10_Rufname = New System.Windows.Forms.TextBox()
        Me.lbl_10_Rufname = New System.Windows.Forms.Label()
        Me.tx_10_SDat_JJ = New System.Windows.Forms.TextBox()
        Me.tx_10_SDat_MM = New System.Windows.Forms.TextBox()
        Me.tx_10_SDat_TT = New System.Windows.Forms.TextBox()
        Me.tx_10_GDat_JJ = New System.Windows.Forms.TextBox()
        Me.tx_10_GDat_MM = New System.Windows.Forms.TextBox()
        Me.tx_10_GDat_TT = New System.Windows.Forms.TextBox()
        Me.bt_10_15_SUrk2 = New System.Windows.Forms.Button()
        Me.bt_10_11_Gurk2 = New System.Windows.Forms.Button()
        Me.lbl_10_SUrk2 = New System.Windows.Forms.Label()
        Me.lbl_10_GUrk2 = New System.Windows.Forms.Label()
        Me.bt_10_Mutter = New System.Windows.Forms.Button()
        Me.bt_10_Vater = New System.Windows.Forms.Button()
        Me.bt_10_14_SUrk = New System.Windows.Forms.Button()
        Me.bt_10_10_GUrk = New System.Windows.Forms.Button()
        Me.bt_10_13_Sterb = New System.Windows.Forms.Button()
        Me.bt_10_09_Geb = New System.Windows.Forms.Button()
        Me.bt_10_06_Spitzn = New System.Windows.Forms.Button()
        Me.bt_10_04_Vorname = New System.Windows.Forms.Button()
        Me.bt_10_02_GebName = New System.Windows.Forms.Button()
        Me.bt_10_03_NameZ = New System.Windows.Forms.Button()
        Me.bt_10_01_Name = New System.Windows.Forms.Button()
        Me.lbl_10_SUrk = New System.Windows.Forms.Label()
        Me.lbl_10_GUrk = New System.Windows.Forms.Label()
        Me.tx_10_Mutter = New System.Windows.Forms.TextBox()
        Me.tx_10_Vater = New System.Windows.Forms.TextBox()
        Me.lbl_10_Mutter = New System.Windows.Forms.Label()
        Me.lbl_10_Vater = New System.Windows.Forms.Label()
        Me.tx_10_SOrt = New System.Windows.Forms.TextBox()
        Me.tx_10_GOrt = New System.Windows.Forms.TextBox()
        Me.tx_10_Geschl = New System.Windows.Forms.TextBox()
        Me.tx_10_Titel = New System.Windows.Forms.TextBox()
        Me.tx_10_SpitzN = New System.Windows.Forms.TextBox()
        Me.tx_10_Vorname = New System.Windows.Forms.TextBox()
        Me.tx_10_NameZ = New System.Windows.Forms.TextBox()
        Me.tx_10_Name = New System.Windows.Forms.TextBox()
        Me.tx_10_GebName = New System.Windows.Forms.TextBox()
        Me.lbl_10_SOrt = New System.Windows.Forms.Label()
        Me.lbl_10_SDat = New System.Windows.Forms.Label()
        Me.lbl_10_GOrt = New System.Windows.Forms.Label()
        Me.lbl_10_GDat = New System.Windows.Forms.Label()
        Me.lbl_10_Geschl = New System.Windows.Forms.Label()
        Me.lbl_10_Titel = New System.Windows.Forms.Label()
        Me.lbl_10_SpitzN = New System.Windows.Forms.Label()
        Me.lbl_10_Vorname = New System.Windows.Forms.Label()
        Me.lbl_10_NameZ = New System.Windows.Forms.Label()
        Me.lbl_10_Name = New System.Windows.Forms.Label()
        Me.lbl_10_GebName = New System.Windows.Forms.Label()
        Me.Tab_Taufe = New System.Windows.Forms.TabPage()
        Me.lbl_11_FDat_P2 = New System.Windows.Forms.Label()
        Me.lbl_11_FDat_P1 = New System.Windows.Forms.Label()
        Me.lbl_11_TDat_P2 = New System.Windows.Forms.Label()
        Me.lbl_11_TDat_P1 = New System.Windows.Forms.Label()
        Me.lbl_11_IFUrk = New System.Windows.Forms.Label()
        Me.lbl_11_ITUrk = New System.Windows.Forms.Label()
        Me.bt_11_QK1 = New System.Windows.Forms.Button()
        Me.bt_11_QT1 = New System.Windows.Forms.Button()
        Me.cbx_11_Konf = New System.Windows.Forms.ComboBox()
        Me.bt_11_12_FUrk = New System.Windows.Forms.Button()
        Me.bt_11_11_FPriester = New System.Windows.Forms.Button()
        Me.bt_11_10_FKirche = New System.Windows.Forms.Button()
        Me.bt_11_09_FOrt = New System.Windows.Forms.Button()
        Me.bt_11_08_FDat = New System.Windows.Forms.Button()
        Me.tx_11_FPriester = New System.Windows.Forms.TextBox()
        Me.tx_11_FKirche = New System.Windows.Forms.TextBox()
        Me.tx_11_FOrt = New System.Windows.Forms.TextBox()
        Me.lbl_11_FPriester = New System.Windows.Forms.Label()
        Me.lbl_11_FKirche = New System.Windows.Forms.Label()
        Me.lbl_11_FOrt = New System.Windows.Forms.Label()
        Me.cbx_11_FDat_Art = New System.Windows.Forms.ComboBox()
        Me.lbl_11_FDat_Art = New System.Windows.Forms.Label()
        Me.lbl_11_TDat_Art = New System.Windows.Forms.Label()
        Me.cbx_11_TDat_Art = New System.Windows.Forms.ComboBox()
        Me.bt_11_07_TaufPaten = New System.Windows.Forms.Button()
        Me.tx_11_FDat_JJ = New System.Windows.Forms.TextBox()
        Me.tx_11_FDat_MM = New System.Windows.Forms.TextBox()
        Me.tx_11_FDat_TT = New System.Windows.Forms.TextBox()
        Me.lbl_11_FUrkunde = New System.Windows.Forms.Label()
        Me.lbl_11_FDat = New System.Windows.Forms.Label()
        Me.tx_11_TDat_JJ = New System.Windows.Forms.TextBox()
        Me.tx_11_TDat_MM = New System.Windows.Forms.TextBox()
        Me.tx_11_TDat_TT = New System.Windows.Forms.TextBox()
        Me.dgv_11_Paten = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn43 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn44 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Del = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_11_06_Tauf_Urk = New System.Windows.Forms.Button()
        Me.bt_11_05_Priester = New System.Windows.Forms.Button()
        Me.bt_11_04_Konf = New System.Windows.Forms.Button()
        Me.bt_11_03_Tauf_Kirche = New System.Windows.Forms.Button()
        Me.bt_11_02_Tauf_Ort = New System.Windows.Forms.Button()
        Me.bt_11_01_Tauf_Dat = New System.Windows.Forms.Button()
        Me.tx_11_Priester = New System.Windows.Forms.TextBox()
        Me.lbl_11_Priester = New System.Windows.Forms.Label()
        Me.rtx_11_Bemerk = New System.Windows.Forms.RichTextBox()
        Me.tx_11_Tauf_Kirche = New System.Windows.Forms.TextBox()
        Me.tx_11_Tauf_Ort = New System.Windows.Forms.TextBox()
        Me.lbl_11_Bemerk = New System.Windows.Forms.Label()
        Me.lbl_11_Paten = New System.Windows.Forms.Label()
        Me.lbl_11_Tauf_Urk = New System.Windows.Forms.Label()
        Me.lbl_11_Konf = New System.Windows.Forms.Label()
        Me.lbl_11_Tauf_Kirche = New System.Windows.Forms.Label()
        Me.lbl_11_Tauf_Ort = New System.Windows.Forms.Label()
        Me.lbl_11_Tauf_Dat = New System.Windows.Forms.Label()
        Me.Tab_Beerd = New System.Windows.Forms.TabPage()
        Me.lbl_12_BDat_P2 = New System.Windows.Forms.Label()
        Me.lbl_12_BDat_P1 = New System.Windows.Forms.Label()
        Me.lbl_12_ISUrk2 = New System.Windows.Forms.Label()
        Me.lbl_12_ISUrk = New System.Windows.Forms.Label()
        Me.bt_12_QB2 = New System.Windows.Forms.Button()
        Me.bt_12_QB1 = New System.Windows.Forms.Button()
        Me.lbl_12_BDat_Art = New System.Windows.Forms.Label()
        Me.cbx_12_BDat_Art = New System.Windows.Forms.ComboBox()
        Me.tx_12_BDat_JJ = New System.Windows.Forms.TextBox()
        Me.tx_12_BDat_MM = New System.Windows.Forms.TextBox()
        Me.tx_12_BDat_TT = New System.Windows.Forms.TextBox()
        Me.bt_12_09_Priester = New System.Windows.Forms.Button()
        Me.tx_12_Priester = New System.Windows.Forms.TextBox()
        Me.lbl_12_Priester = New System.Windows.Forms.Label()
        Me.bt_12_08_StUrk2 = New System.Windows.Forms.Button()
        Me.bt_12_07_StUrk = New System.Windows.Forms.Button()
        Me.bt_12_06_TodUr = New System.Windows.Forms.Button()
        Me.bt_12_05_Grablage = New System.Windows.Forms.Button()
        Me.bt_12_04_Friedhof = New System.Windows.Forms.Button()
        Me.bt_12_03_Bart = New System.Windows.Forms.Button()
        Me.bt_12_02_BOrt = New System.Windows.Forms.Button()
        Me.bt_12_01_BDat = New System.Windows.Forms.Button()
        Me.rtx_12_Bemerk = New System.Windows.Forms.RichTextBox()
        Me.tx_12_Tod_Ursache = New System.Windows.Forms.TextBox()
        Me.tx_12_Grablage = New System.Windows.Forms.TextBox()
        Me.tx_12_Friedhof = New System.Windows.Forms.TextBox()
        Me.tx_12_B_Art = New System.Windows.Forms.TextBox()
        Me.tx_12_B_Ort = New System.Windows.Forms.TextBox()
        Me.lbl_12_Bemerk = New System.Windows.Forms.Label()
        Me.lbl_12_StUrk2 = New System.Windows.Forms.Label()
        Me.lbl_12_StUrk = New System.Windows.Forms.Label()
        Me.lbl_12_Tod_Ursache = New System.Windows.Forms.Label()
        Me.lbl_12_B_Art = New System.Windows.Forms.Label()
        Me.lbl_12_Grablage = New System.Windows.Forms.Label()
        Me.lbl_12_Friedhof = New System.Windows.Forms.Label()
        Me.lbl_12_B_Ort = New System.Windows.Forms.Label()
        Me.lbl_12_B_Dat = New System.Windows.Forms.Label()
        Me.Tab_Ehe = New System.Windows.Forms.TabPage()
        Me.lbl_13_EDat3_P2 = New System.Windows.Forms.Label()
        Me.lbl_13_EDat3_P1 = New System.Windows.Forms.Label()
        Me.lbl_13_EDat2_P2 = New System.Windows.Forms.Label()
        Me.lbl_13_EDat2_P1 = New System.Windows.Forms.Label()
        Me.lbl_13_Edat1_P2 = New System.Windows.Forms.Label()
        Me.lbl_13_EDat1_P1 = New System.Windows.Forms.Label()
        Me.lbl_13_IUrk3 = New System.Windows.Forms.Label()
        Me.lbl_13_IUrk2 = New System.Windows.Forms.Label()
        Me.lbl_13_IUrk1 = New System.Windows.Forms.Label()
        Me.bt_13_QS1 = New System.Windows.Forms.Button()
        Me.bt_13_QE2 = New System.Windows.Forms.Button()
        Me.bt_13_QE1 = New System.Windows.Forms.Button()
        Me.lby_13_Partner = New System.Windows.Forms.ListBox()
        Me.lbl_13_EDat3_Art = New System.Windows.Forms.Label()
        Me.lbl_13_EDat2_Art = New System.Windows.Forms.Label()
        Me.lbl_13_EDat1_Art = New System.Windows.Forms.Label()
        Me.cbx_13_EDat3_Art = New System.Windows.Forms.ComboBox()
        Me.cbx_13_EDat2_Art = New System.Windows.Forms.ComboBox()
        Me.cbx_13_EDat1_Art = New System.Windows.Forms.ComboBox()
        Me.tx_13_Dat3_JJ = New System.Windows.Forms.TextBox()
        Me.tx_13_Dat3_MM = New System.Windows.Forms.TextBox()
        Me.tx_13_Dat3_TT = New System.Windows.Forms.TextBox()
        Me.tx_13_Dat2_JJ = New System.Windows.Forms.TextBox()
        Me.tx_13_Dat2_MM = New System.Windows.Forms.TextBox()
        Me.tx_13_Dat2_TT = New System.Windows.Forms.TextBox()
        Me.tx_13_Dat1_JJ = New System.Windows.Forms.TextBox()
        Me.tx_13_Dat1_MM = New System.Windows.Forms.TextBox()
        Me.tx_13_Dat1_TT = New System.Windows.Forms.TextBox()
        Me.dgv_13_TZ2 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn35 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbx_15_Partner = New System.Windows.Forms.Label()
        Me.bt_13_13_Urk3 = New System.Windows.Forms.Button()
        Me.dgv_13_TZ1 = New System.Windows.Forms.DataGridView()
        Me.col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Col7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_13_12_Dat3 = New System.Windows.Forms.Button()
        Me.bt_13_11_TZ2 = New System.Windows.Forms.Button()
        Me.bt_13_10_Urk2 = New System.Windows.Forms.Button()
        Me.bt_13_09_Priester = New System.Windows.Forms.Button()
        Me.bt_13_08_Kirche = New System.Windows.Forms.Button()
        Me.bt_13_07_Ort2 = New System.Windows.Forms.Button()
        Me.bt_13_06_Dat2 = New System.Windows.Forms.Button()
        Me.bt_13_05_TZ1 = New System.Windows.Forms.Button()
        Me.bt_13_04_Urk1 = New System.Windows.Forms.Button()
        Me.bt_13_03_Beamter = New System.Windows.Forms.Button()
        Me.bt_13_02_Ort1 = New System.Windows.Forms.Button()
        Me.bt_13_01_Dat1 = New System.Windows.Forms.Button()
        Me.bt_13_Partner = New System.Windows.Forms.Button()
        Me.rtx_13_Bemerk = New System.Windows.Forms.RichTextBox()
        Me.tx_13_Priester = New System.Windows.Forms.TextBox()
        Me.tx_13_Kirche = New System.Windows.Forms.TextBox()
        Me.tx_13_Ort2 = New System.Windows.Forms.TextBox()
        Me.tx_13_Beamter = New System.Windows.Forms.TextBox()
        Me.tx_13_Ort1 = New System.Windows.Forms.TextBox()
        Me.tx_13_Partner = New System.Windows.Forms.TextBox()
        Me.lbl_13_Bemerk = New System.Windows.Forms.Label()
        Me.lbl_13_Dat3 = New System.Windows.Forms.Label()
        Me.lbl_13_Urk3 = New System.Windows.Forms.Label()
        Me.lbl_13_Urk2 = New System.Windows.Forms.Label()
        Me.lbl_13_Urk1 = New System.Windows.Forms.Label()
        Me.lbl_13_TZ2 = New System.Windows.Forms.Label()
        Me.lbl_13_Priester = New System.Windows.Forms.Label()
        Me.lbl_13_Kirche = New System.Windows.Forms.Label()
        Me.lbl_13_Ort2 = New System.Windows.Forms.Label()
        Me.lbl_13_Dat2 = New System.Windows.Forms.Label()
        Me.lbl_13_TZ1 = New System.Windows.Forms.Label()
        Me.lbl_13_Beamter = New System.Windows.Forms.Label()
        Me.lbl_13_Ort1 = New System.Windows.Forms.Label()
        Me.lbl_13_Dat1 = New System.Windows.Forms.Label()
        Me.lbl_13_Partner = New System.Windows.Forms.Label()
        Me.Tab_Anschr = New System.Windows.Forms.TabPage()
        Me.lbl_14_Dat2_P2 = New System.Windows.Forms.Label()
        Me.lbl_14_Dat2_P1 = New System.Windows.Forms.Label()
        Me.lbl_14_Dat1_P2 = New System.Windows.Forms.Label()
        Me.lbl_14_Dat1_P1 = New System.Windows.Forms.Label()
        Me.dgv_14_Adr = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tx_14_www = New System.Windows.Forms.TextBox()
        Me.tx_14_Mail = New System.Windows.Forms.TextBox()
        Me.tx_14_Fax = New System.Windows.Forms.TextBox()
        Me.tx_14_Tel2 = New System.Windows.Forms.TextBox()
        Me.tx_14_Tel1 = New System.Windows.Forms.TextBox()
        Me.lbl_14_Mail = New System.Windows.Forms.Label()
        Me.lbl_14_www = New System.Windows.Forms.Label()
        Me.lbl_14_Fax = New System.Windows.Forms.Label()
        Me.lbl_14_Tel2 = New System.Windows.Forms.Label()
        Me.lbl_14_Tel1 = New System.Windows.Forms.Label()
        Me.tx_14_Dat1_JJ = New System.Windows.Forms.TextBox()
        Me.tx_14_Dat1_MM = New System.Windows.Forms.TextBox()
        Me.tx_14_Dat1_TT = New System.Windows.Forms.TextBox()
        Me.tx_14_Dat2_JJ = New System.Windows.Forms.TextBox()
        Me.tx_14_Dat2_MM = New System.Windows.Forms.TextBox()
        Me.tx_14_Dat2_TT = New System.Windows.Forms.TextBox()
        Me.tx_14_Strasse = New System.Windows.Forms.TextBox()
        Me.tx_14_Ort = New System.Windows.Forms.TextBox()
        Me.tx_14_PLZ = New System.Windows.Forms.TextBox()
        Me.tx_14_Land = New System.Windows.Forms.TextBox()
        Me.lbl_14_DatBis = New System.Windows.Forms.Label()
        Me.lbl_14_DatVon = New System.Windows.Forms.Label()
        Me.lbl_14_Strasse = New System.Windows.Forms.Label()
        Me.lbl_14_Ort = New System.Windows.Forms.Label()
        Me.lbl_14_PLZ = New System.Windows.Forms.Label()
        Me.lbl_14_Land = New System.Windows.Forms.Label()
        Me.Tab_Beruf = New System.Windows.Forms.TabPage()
        Me.lbl_15_Dat2_P2 = New System.Windows.Forms.Label()
        Me.lbl_15_Dat2_P1 = New System.Windows.Forms.Label()
        Me.lbl_15_Dat1_P2 = New System.Windows.Forms.Label()
        Me.lbl_15_Dat1_P1 = New System.Windows.Forms.Label()
        Me.lbl_15_Beruf = New System.Windows.Forms.Label()
        Me.tx_15_Dat2_JJ = New System.Windows.Forms.TextBox()
        Me.tx_15_Dat2_MM = New System.Windows.Forms.TextBox()
        Me.tx_15_Dat2_TT = New System.Windows.Forms.TextBox()
        Me.tx_15_Dat1_JJ = New System.Windows.Forms.TextBox()
        Me.tx_15_Dat1_MM = New System.Windows.Forms.TextBox()
        Me.tx_15_Dat1_TT = New System.Windows.Forms.TextBox()
        Me.lbl_15_DatBis = New System.Windows.Forms.Label()
        Me.lbl_15_DatVon = New System.Windows.Forms.Label()
        Me.tx_15_Beruf = New System.Windows.Forms.TextBox()
        Me.dgv_15_Beruf = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_15_Berufe = New System.Windows.Forms.Label()
        Me.Tab_Text = New System.Windows.Forms.TabPage()
        Me.rtx_16_1 = New System.Windows.Forms.RichTextBox()
        Me.Tab_Paten = New System.Windows.Forms.TabPage()
        Me.dgv_17_Zeugen = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_17_Paten = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_17_Zeugen = New System.Windows.Forms.Label()
        Me.lbl_17_Paten = New System.Windows.Forms.Label()
        Me.gbx_01_Person = New System.Windows.Forms.GroupBox()
        Me.lbx_01_Person = New System.Windows.Forms.Label()
        Me.bt_Pic_Rotation = New System.Windows.Forms.Button()
        Me.web_Brs1 = New System.Windows.Forms.WebBrowser()
        Me.bt_01_PicDel = New System.Windows.Forms.Button()
        Me.bt_01_PicOK = New System.Windows.Forms.Button()
        Me.tx_01_Bez = New System.Windows.Forms.TextBox()
        Me.tx_01_LFD = New System.Windows.Forms.TextBox()
        Me.lbl_01_Bez = New System.Windows.Forms.Label()
        Me.lbl_01_LFD = New System.Windows.Forms.Label()
        Me.pbx_01_01 = New System.Windows.Forms.PictureBox()
        Me.dgv_Pictures = New System.Windows.Forms.DataGridView()
        Me.dgv_pic_01 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_Pic_Text = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.col_205_3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.bt_01_Vater = New System.Windows.Forms.Button()
        Me.lbx_01_Vater1 = New System.Windows.Forms.Label()
        Me.lbl_01_Ehen = New System.Windows.Forms.Label()
        Me.dgv_Geschwister = New System.Windows.Forms.DataGridView()
        Me.dgv_G_Col1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_G_col2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_G_col3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_G_col4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_G_col5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_G_col6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_G_col7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv_G_Col8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_01_Geschwister = New System.Windows.Forms.Label()
        Me.dgv_Kinder = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn37 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn40 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl_01_Vater = New System.Windows.Forms.Label()
        Me.dgv_Ehen = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbx_01_Mutter2 = New System.Windows.Forms.Label()
        Me.bt_01_Mutter = New System.Windows.Forms.Button()
        Me.lbl_01_Kinder = New System.Windows.Forms.Label()
        Me.gbx_01_Ansicht = New System.Windows.Forms.GroupBox()
        Me.rb_01_Pic = New System.Windows.Forms.RadioButton()
        Me.rb_01_Daten = New System.Windows.Forms.RadioButton()
        Me.lbx_01_Mutter1 = New System.Windows.Forms.Label()
        Me.lbx_01_Vater2 = New System.Windows.Forms.Label()
        Me.lbl_01_Mutter = New System.Windows.Forms.Label()
        Me.Stat_Copyright = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat_Prog = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat_Release = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat_DB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat_Anzahl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat_Datum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat_Zeit = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ofd_Pic = New System.Windows.Forms.OpenFileDialog()
        Me.PrintDialog = New System.Windows.Forms.PrintDialog()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mn1_Datei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn11_DB_Auswahl1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn12_DB_Neu1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn13_Import1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn131_ImpGM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn132_Imp_GC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn14_Export1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn_141_ExpGC = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn15_Monitor1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn161_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn161_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn161_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn19_Progende1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn2_Bearbeiten = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn21_Person_Neu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn22_Aendern = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn23_Loeschen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn24_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn25_Konsistenz = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn3_Listen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn31_Liste_NF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn32_Liste_VF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn4_Grafik = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn5_Aufgaben = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn6_Util = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn61_Para = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn62_Search = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn63_Quellen = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn64_QName = New System.Windows.Forms.ToolStripMenuItem()
        Me.mn9_Hilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stat1 = New System.Windows.Forms.StatusStrip()
        Me.Stat1_Copyright = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat1_Prog = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat1_Release = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat1_DB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat1_Anzahl = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat1_Datum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Stat1_Zeit = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.pan_Navi.SuspendLayout()
        Me.pan_Daten.SuspendLayout()
        CType(Me.spc1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.spc1.Panel1.SuspendLayout()
        Me.spc1.Panel2.SuspendLayout()
        Me.spc1.SuspendLayout()
        Me.pan_OK.SuspendLayout()
        Me.tb1.SuspendLayout()
        Me.Tab_Grund.SuspendLayout()
        Me.Tab_Taufe.SuspendLayout()
        CType(Me.dgv_11_Paten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Beerd.SuspendLayout()
        Me.Tab_Ehe.SuspendLayout()
        CType(Me.dgv_13_TZ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_13_TZ1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Anschr.SuspendLayout()
        CType(Me.dgv_14_Adr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Beruf.SuspendLayout()
        CType(Me.dgv_15_Beruf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tab_Text.SuspendLayout()
        Me.Tab_Paten.SuspendLayout()
        CType(Me.dgv_17_Zeugen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_17_Paten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_01_Person.SuspendLayout()
        CType(Me.pbx_01_01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Pictures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Geschwister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Kinder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv_Ehen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbx_01_Ansicht.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.Stat1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pan_Navi
        '
        Me.pan_Navi.Controls.Add(Me.tx_00_ID)
        Me.pan_Navi.Controls.Add(Me.bt_00_Quelle)
        Me.pan_Navi.Controls.Add(Me.tx_001_ID)
        Me.pan_Navi.Controls.Add(Me.bt_00_DB)
        Me.pan_Navi.Controls.Add(Me.bt_00_Todo)
        Me.pan_Navi.Controls.Add(Me.bt_00_Orte)
        Me.pan_Navi.Controls.Add(Me.bt_00_Para)
        Me.pan_Navi.Controls.Add(Me.bt_00_List)
        Me.pan_Navi.Controls.Add(Me.bt_00_Search)
        Me.pan_Navi.Controls.Add(Me.bt_00_His)
        Me.pan_Navi.Controls.Add(Me.bt_00_ID)
        Me.pan_Navi.Controls.Add(Me.lbl_00_ID)
        Me.pan_Navi.Controls.Add(Me.bt_00_Del)
        Me.pan_Navi.Controls.Add(Me.bt_00_Neu)
        Me.pan_Navi.Controls.Add(Me.bt_00_Last)
        Me.pan_Navi.Controls.Add(Me.bt_00_Next)
        Me.pan_Navi.Controls.Add(Me.bt_00_Before)
        Me.pan_Navi.Controls.Add(Me.bt_00_First)
        Me.pan_Navi.Location = New System.Drawing.Point(103, 66)
        Me.pan_Navi.Name = "pan_Navi"
        Me.pan_Navi.Size = New System.Drawing.Size(1133, 53)
        Me.pan_Navi.TabIndex = 0
        '
        'tx_00_ID
        '
        Me.tx_00_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tx_00_ID.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.tx_00_ID.Location = New System.Drawing.Point(907, 14)
        Me.tx_00_ID.Name = "tx_00_ID"
        Me.tx_00_ID.Size = New System.Drawing.Size(100, 29)
        Me.tx_00_ID.TabIndex = 204
        Me.tx_00_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_00_Quelle
        '
        Me.bt_00_Quelle.Image = CType(resources.GetObject("bt_00_Quelle.Image"), System.Drawing.Image)
        Me.bt_00_Quelle.Location = New System.Drawing.Point(308, 13)
        Me.bt_00_Quelle.Name = "bt_00_Quelle"
        Me.bt_00_Quelle.Size = New System.Drawing.Size(39, 28)
        Me.bt_00_Quelle.TabIndex = 203
        Me.bt_00_Quelle.TabStop = False
        Me.bt_00_Quelle.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_Quelle.UseVisualStyleBackColor = True
        '
        'tx_001_ID
        '
        Me.tx_001_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tx_001_ID.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tx_001_ID.Location = New System.Drawing.Point(558, 3)
        Me.tx_001_ID.Name = "tx_001_ID"
        Me.tx_001_ID.Size = New System.Drawing.Size(37, 29)
        Me.tx_001_ID.TabIndex = 9
        Me.tx_001_ID.TabStop = False
        Me.tx_001_ID.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.tx_001_ID.Visible = False
        '
        'bt_00_DB
        '
        Me.bt_00_DB.Image = My.Resources.Resources.Datenbank
        Me.bt_00_DB.Location = New System.Drawing.Point(17, 11)
        Me.bt_00_DB.Name = "bt_00_DB"
        Me.bt_00_DB.Size = New System.Drawing.Size(39, 28)
        Me.bt_00_DB.TabIndex = 4
        Me.bt_00_DB.TabStop = False
        Me.bt_00_DB.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_DB.UseVisualStyleBackColor = True
        '
        'bt_00_Todo
        '
        Me.bt_00_Todo.BackColor = System.Drawing.Color.Khaki
        Me.bt_00_Todo.Image = My.Resources.Resources.Bleistift
        Me.bt_00_Todo.Location = New System.Drawing.Point(219, 11)
        Me.bt_00_Todo.Name = "bt_00_Todo"
        Me.bt_00_Todo.Size = New System.Drawing.Size(39, 28)
        Me.bt_00_Todo.TabIndex = 13
        Me.bt_00_Todo.TabStop = False
        Me.bt_00_Todo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_Todo.UseVisualStyleBackColor = False
        '
        'bt_00_Orte
        '
        Me.bt_00_Orte.Image = CType(resources.GetObject("bt_00_Orte.Image"), System.Drawing.Image)
        Me.bt_00_Orte.Location = New System.Drawing.Point(263, 7)
        Me.bt_00_Orte.Name = "bt_00_Orte"
        Me.bt_00_Orte.Size = New System.Drawing.Size(39, 28)
        Me.bt_00_Orte.TabIndex = 202
        Me.bt_00_Orte.TabStop = False
        Me.bt_00_Orte.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_Orte.UseVisualStyleBackColor = True
        '
        'bt_00_Para
        '
        Me.bt_00_Para.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.bt_00_Para.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.bt_00_Para.Image = My.Resources.Resources.Zahnrad
        Me.bt_00_Para.Location = New System.Drawing.Point(146, 13)
        Me.bt_00_Para.Name = "bt_00_Para"
        Me.bt_00_Para.Size = New System.Drawing.Size(39, 28)
        Me.bt_00_Para.TabIndex = 12
        Me.bt_00_Para.TabStop = False
        Me.bt_00_Para.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_Para.UseVisualStyleBackColor = True
        '
        'bt_00_List
        '
        Me.bt_00_List.Image = My.Resources.Resources.Apps_preferences_desktop_printer_icon_1_1
        Me.bt_00_List.Location = New System.Drawing.Point(63, 11)
        Me.bt_00_List.Name = "bt_00_List"
        Me.bt_00_List.Size = New System.Drawing.Size(39, 28)
        Me.bt_00_List.TabIndex = 5
        Me.bt_00_List.TabStop = False
        Me.bt_00_List.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_List.UseVisualStyleBackColor = True
        '
        'bt_00_Search
        '
        Me.bt_00_Search.Image = My.Resources.Resources.NM_Lupe_Grün
        Me.bt_00_Search.Location = New System.Drawing.Point(97, 13)
        Me.bt_00_Search.Name = "bt_00_Search"
        Me.bt_00_Search.Size = New System.Drawing.Size(39, 28)
        Me.bt_00_Search.TabIndex = 11
        Me.bt_00_Search.TabStop = False
        Me.bt_00_Search.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_Search.UseVisualStyleBackColor = True
        '
        'bt_00_His
        '
        Me.bt_00_His.Image = My.Resources.Resources.Historie
        Me.bt_00_His.Location = New System.Drawing.Point(191, 13)
        Me.bt_00_His.Name = "bt_00_His"
        Me.bt_00_His.Size = New System.Drawing.Size(39, 28)
        Me.bt_00_His.TabIndex = 15
        Me.bt_00_His.TabStop = False
        Me.bt_00_His.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_His.UseVisualStyleBackColor = True
        '
        'bt_00_ID
        '
        Me.bt_00_ID.Location = New System.Drawing.Point(607, -2)
        Me.bt_00_ID.Name = "bt_00_ID"
        Me.bt_00_ID.Size = New System.Drawing.Size(33, 33)
        Me.bt_00_ID.TabIndex = 201
        Me.bt_00_ID.TabStop = False
        Me.bt_00_ID.Text = "GO"
        Me.bt_00_ID.UseVisualStyleBackColor = True
        '
        'lbl_00_ID
        '
        Me.lbl_00_ID.AutoSize = True
        Me.lbl_00_ID.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_00_ID.Location = New System.Drawing.Point(501, 9)
        Me.lbl_00_ID.Name = "lbl_00_ID"
        Me.lbl_00_ID.Size = New System.Drawing.Size(20, 15)
        Me.lbl_00_ID.TabIndex = 8
        Me.lbl_00_ID.Text = "ID"
        '
        'bt_00_Del
        '
        Me.bt_00_Del.Image = My.Resources.Resources.Mülleimer3
        Me.bt_00_Del.Location = New System.Drawing.Point(826, 1)
        Me.bt_00_Del.Name = "bt_00_Del"
        Me.bt_00_Del.Size = New System.Drawing.Size(33, 33)
        Me.bt_00_Del.TabIndex = 7
        Me.bt_00_Del.TabStop = False
        Me.bt_00_Del.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_Del.UseVisualStyleBackColor = True
        '
        'bt_00_Neu
        '
        Me.bt_00_Neu.Image = My.Resources.Resources.neue_seite
        Me.bt_00_Neu.Location = New System.Drawing.Point(787, 2)
        Me.bt_00_Neu.Name = "bt_00_Neu"
        Me.bt_00_Neu.Size = New System.Drawing.Size(33, 33)
        Me.bt_00_Neu.TabIndex = 6
        Me.bt_00_Neu.TabStop = False
        Me.bt_00_Neu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.bt_00_Neu.UseVisualStyleBackColor = True
        '
        'bt_00_Last
        '
        Me.bt_00_Last.Image = My.Resources.Resources.NM_Arrow_Green_Rechts_End
        Me.bt_00_Last.Location = New System.Drawing.Point(751, 2)
        Me.bt_00_Last.Name = "bt_00_Last"
        Me.bt_00_Last.Size = New System.Drawing.Size(27, 31)
        Me.bt_00_Last.TabIndex = 3
        Me.bt_00_Last.TabStop = False
        Me.bt_00_Last.UseVisualStyleBackColor = True
        '
        'bt_00_Next
        '
        Me.bt_00_Next.Image = My.Resources.Resources.NM_Arrow_Green_Rechts
        Me.bt_00_Next.Location = New System.Drawing.Point(712, 4)
        Me.bt_00_Next.Name = "bt_00_Next"
        Me.bt_00_Next.Size = New System.Drawing.Size(33, 29)
        Me.bt_00_Next.TabIndex = 2
        Me.bt_00_Next.TabStop = False
        Me.bt_00_Next.Text = " "
        Me.bt_00_Next.UseVisualStyleBackColor = True
        '
        'bt_00_Before
        '
        Me.bt_00_Before.Image = My.Resources.Resources.NM_Arrow_Green_Links
        Me.bt_00_Before.Location = New System.Drawing.Point(673, 4)
        Me.bt_00_Before.Name = "bt_00_Before"
        Me.bt_00_Before.Size = New System.Drawing.Size(33, 29)
        Me.bt_00_Before.TabIndex = 1
        Me.bt_00_Before.TabStop = False
        Me.bt_00_Before.Text = " "
        Me.bt_00_Before.UseVisualStyleBackColor = True
        '
        'bt_00_First
        '
        Me.bt_00_First.Image = My.Resources.Resources.NM_Arrow_Green_Links_End
        Me.bt_00_First.Location = New System.Drawing.Point(634, 4)
        Me.bt_00_First.Name = "bt_00_First"
        Me.bt_00_First.Size = New System.Drawing.Size(33, 29)
        Me.bt_00_First.TabIndex = 0
        Me.bt_00_First.TabStop = False
        Me.bt_00_First.Text = " "
        Me.bt_00_First.UseVisualStyleBackColor = True
        '
        'mn_Datei
        '
        Me.mn_Datei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn1_DB_Auswahl, Me.mn1_DB_Neu, Me.mn1_Import, Me.mn1_Export, Me.mn1_Monitor, Me.mn1_ProgEnde})
        Me.mn_Datei.Name = "mn_Datei"
        Me.mn_Datei.Size = New System.Drawing.Size(46, 20)
        Me.mn_Datei.Text = "Datei"
        '
        'mn1_DB_Auswahl
        '
        Me.mn1_DB_Auswahl.AccessibleRole = System.Windows.Forms.AccessibleRole.PageTabList
        Me.mn1_DB_Auswahl.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStrip})
        Me.mn1_DB_Auswahl.Name = "mn1_DB_Auswahl"
        Me.mn1_DB_Auswahl.Size = New System.Drawing.Size(168, 22)
        Me.mn1_DB_Auswahl.Text = "DB auswählen"
        '
        'ToolStrip
        '
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(181, 22)
        Me.ToolStrip.Text = "ToolStripMenuItem1"
        '
        'mn1_DB_Neu
        '
        Me.mn1_DB_Neu.Name = "mn1_DB_Neu"
        Me.mn1_DB_Neu.Size = New System.Drawing.Size(168, 22)
        Me.mn1_DB_Neu.Text = " Neue DB anlegen"
        '
        'mn1_Import
        '
        Me.mn1_Import.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn131, Me.mn132})
        Me.mn1_Import.Name = "mn1_Import"
        Me.mn1_Import.Size = New System.Drawing.Size(168, 22)
        Me.mn1_Import.Text = "Import"
        '
        'mn131
        '
        Me.mn131.Name = "mn131"
        Me.mn131.Size = New System.Drawing.Size(170, 22)
        Me.mn131.Text = "Import GenMaster"
        '
        'mn132
        '
        Me.mn132.Name = "mn132"
        Me.mn132.Size = New System.Drawing.Size(170, 22)
        Me.mn132.Text = "Import GedCom"
        '
        'mn1_Export
        '
        Me.mn1_Export.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn141})
        Me.mn1_Export.Name = "mn1_Export"
        Me.mn1_Export.Size = New System.Drawing.Size(168, 22)
        Me.mn1_Export.Text = "Export"
        '
        'mn141
        '
        Me.mn141.Name = "mn141"
        Me.mn141.Size = New System.Drawing.Size(161, 22)
        Me.mn141.Text = "Export GEDCOM"
        '
        'mn1_Drucker
        '
        Me.mn1_Drucker.Name = "mn1_Drucker"
        Me.mn1_Drucker.Size = New System.Drawing.Size(168, 22)
        Me.mn1_Drucker.Text = "Drucker"
        '
        'mn1_Monitor
        '
        Me.mn1_Monitor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn16_1, Me.mn16_2, Me.mn16_3})
        Me.mn1_Monitor.Name = "mn1_Monitor"
        Me.mn1_Monitor.Size = New System.Drawing.Size(168, 22)
        Me.mn1_Monitor.Text = "Monitorgröße"
        '
        'mn16_1
        '
        Me.mn16_1.Name = "mn16_1"
        Me.mn16_1.Size = New System.Drawing.Size(134, 22)
        Me.mn16_1.Text = "1920 x 1080"
        '
        'mn16_2
        '
        Me.mn16_2.Name = "mn16_2"
        Me.mn16_2.Size = New System.Drawing.Size(134, 22)
        Me.mn16_2.Text = "1280 x 720"
        '
        'mn16_3
        '
        Me.mn16_3.Name = "mn16_3"
        Me.mn16_3.Size = New System.Drawing.Size(134, 22)
        Me.mn16_3.Text = "1024 x 768"
        '
        'mn1_ProgEnde
        '
        Me.mn1_ProgEnde.Name = "mn1_ProgEnde"
        Me.mn1_ProgEnde.Size = New System.Drawing.Size(168, 22)
        Me.mn1_ProgEnde.Text = "Programmende"
        '
        'mn_Bearbeiten
        '
        Me.mn_Bearbeiten.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn2_Person_Neu, Me.mn2_Person_Ändern, Me.mn2_Person_Löschen, Me.mn2_Search, Me.mn2_Konsistenz})
        Me.mn_Bearbeiten.Name = "mn_Bearbeiten"
        Me.mn_Bearbeiten.Size = New System.Drawing.Size(75, 20)
        Me.mn_Bearbeiten.Text = "Bearbeiten"
        '
        'mn2_Person_Neu
        '
        Me.mn2_Person_Neu.Name = "mn2_Person_Neu"
        Me.mn2_Person_Neu.Size = New System.Drawing.Size(173, 22)
        Me.mn2_Person_Neu.Text = "Person anlegen"
        Me.mn2_Person_Neu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'mn2_Person_Ändern
        '
        Me.mn2_Person_Ändern.Name = "mn2_Person_Ändern"
        Me.mn2_Person_Ändern.Size = New System.Drawing.Size(173, 22)
        Me.mn2_Person_Ändern.Text = "Person ändern"
        '
        'mn2_Person_Löschen
        '
        Me.mn2_Person_Löschen.Name = "mn2_Person_Löschen"
        Me.mn2_Person_Löschen.Size = New System.Drawing.Size(173, 22)
        Me.mn2_Person_Löschen.Text = "Person löschen"
        '
        'mn2_Search
        '
        Me.mn2_Search.Name = "mn2_Search"
        Me.mn2_Search.Size = New System.Drawing.Size(173, 22)
        Me.mn2_Search.Text = "Suchen"
        '
        'mn2_Konsistenz
        '
        Me.mn2_Konsistenz.Name = "mn2_Konsistenz"
        Me.mn2_Konsistenz.Size = New System.Drawing.Size(173, 22)
        Me.mn2_Konsistenz.Text = "Konsistenzprüfung"
        '
        'mn_Listen
        '
        Me.mn_Listen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.List_NF, Me.Vorfahrenliste})
        Me.mn_Listen.Name = "mn_Listen"
        Me.mn_Listen.Size = New System.Drawing.Size(50, 20)
        Me.mn_Listen.Text = "Listen"
        '
        'List_NF
        '
        Me.List_NF.Name = "List_NF"
        Me.List_NF.Size = New System.Drawing.Size(157, 22)
        Me.List_NF.Text = "Nachfahrenliste"
        '
        'Vorfahrenliste
        '
        Me.Vorfahrenliste.Name = "Vorfahrenliste"
        Me.Vorfahrenliste.Size = New System.Drawing.Size(157, 22)
        Me.Vorfahrenliste.Text = "Vorfahrenliste"
        '
        'mn_Grafik
        '
        Me.mn_Grafik.Name = "mn_Grafik"
        Me.mn_Grafik.Size = New System.Drawing.Size(50, 20)
        Me.mn_Grafik.Text = "Grafik"
        '
        'mn_Aufgaben
        '
        Me.mn_Aufgaben.Name = "mn_Aufgaben"
        Me.mn_Aufgaben.Size = New System.Drawing.Size(71, 20)
        Me.mn_Aufgaben.Text = "Aufgaben"
        '
        'mn_Util
        '
        Me.mn_Util.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mn_Parameter, Me.mn_Util_Search})
        Me.mn_Util.Name = "mn_Util"
        Me.mn_Util.Size = New System.Drawing.Size(58, 20)
        Me.mn_Util.Text = "Utilities"
        '
        'mn_Parameter
        '
        Me.mn_Parameter.Name = "mn_Parameter"
        Me.mn_Parameter.Size = New System.Drawing.Size(197, 22)
        Me.mn_Parameter.Text = "Parameter"
        '
        'mn_Util_Search
        '
        Me.mn_Util_Search.Name = "mn_Util_Search"
        Me.mn_Util_Search.Size = New System.Drawing.Size(197, 22)
        Me.mn_Util_Search.Text = "SearchIndex generieren"
        '
        'mn_Hilfe
        '
        Me.mn_Hilfe.Name = "mn_Hilfe"
        Me.mn_Hilfe.Size = New System.Drawing.Size(44, 20)
        Me.mn_Hilfe.Text = "Hilfe"
        '
        'pan_Daten
        '
        Me.pan_Daten.Controls.Add(Me.spc1)
        Me.pan_Daten.Location = New System.Drawing.Point(36, 162)
        Me.pan_Daten.Name = "pan_Daten"
        Me.pan_Daten.Size = New System.Drawing.Size(1130, 613)
        Me.pan_Daten.TabIndex = 1
        '
        'spc1
        '
        Me.spc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.spc1.Location = New System.Drawing.Point(0, 0)
        Me.spc1.Name = "spc1"
        '
        'spc1.Panel1
        '
        Me.spc1.Panel1.Controls.Add(Me.pan_OK)
        Me.spc1.Panel1.Controls.Add(Me.tb1)
        Me.spc1.Panel1.Controls.Add(Me.gbx_01_Person)
        '
        'spc1.Panel2
        '
        Me.spc1.Panel2.Controls.Add(Me.bt_Pic_Rotation)
        Me.spc1.Panel2.Controls.Add(Me.web_Brs1)
        Me.spc1.Panel2.Controls.Add(Me.bt_01_PicDel)
        Me.spc1.Panel2.Controls.Add(Me.bt_01_PicOK)
        Me.spc1.Panel2.Controls.Add(Me.tx_01_Bez)
        Me.spc1.Panel2.Controls.Add(Me.tx_01_LFD)
        Me.spc1.Panel2.Controls.Add(Me.lbl_01_Bez)
        Me.spc1.Panel2.Controls.Add(Me.lbl_01_LFD)
        Me.spc1.Panel2.Controls.Add(Me.pbx_01_01)
        Me.spc1.Panel2.Controls.Add(Me.dgv_Pictures)
        Me.spc1.Panel2.Controls.Add(Me.bt_01_Vater)
        Me.spc1.Panel2.Controls.Add(Me.lbx_01_Vater1)
        Me.spc1.Panel2.Controls.Add(Me.lbl_01_Ehen)
        Me.spc1.Panel2.Controls.Add(Me.dgv_Geschwister)
        Me.spc1.Panel2.Controls.Add(Me.lbl_01_Geschwister)
        Me.spc1.Panel2.Controls.Add(Me.dgv_Kinder)
        Me.spc1.Panel2.Controls.Add(Me.lbl_01_Vater)
        Me.spc1.Panel2.Controls.Add(Me.dgv_Ehen)
        Me.spc1.Panel2.Controls.Add(Me.lbx_01_Mutter2)
        Me.spc1.Panel2.Controls.Add(Me.bt_01_Mutter)
        Me.spc1.Panel2.Controls.Add(Me.lbl_01_Kinder)
        Me.spc1.Panel2.Controls.Add(Me.gbx_01_Ansicht)
        Me.spc1.Panel2.Controls.Add(Me.lbx_01_Mutter1)
        Me.spc1.Panel2.Controls.Add(Me.lbx_01_Vater2)
        Me.spc1.Panel2.Controls.Add(Me.lbl_01_Mutter)
        Me.spc1.Size = New System.Drawing.Size(1130, 613)
        Me.spc1.SplitterDistance = 631
        Me.spc1.TabIndex = 0
        Me.spc1.TabStop = False
        '
        'pan_OK
        '
        Me.pan_OK.Controls.Add(Me.bt_xx_Cancel)
        Me.pan_OK.Controls.Add(Me.bt_xx_OK)
        Me.pan_OK.Location = New System.Drawing.Point(462, 531)
        Me.pan_OK.Name = "pan_OK"
        Me.pan_OK.Size = New System.Drawing.Size(126, 50)
        Me.pan_OK.TabIndex = 30
        '
        'bt_xx_Cancel
        '
        Me.bt_xx_Cancel.Image = My.Resources.Resources._109_AllAnnotations_Error_32x32_72
        Me.bt_xx_Cancel.Location = New System.Drawing.Point(68, 5)
        Me.bt_xx_Cancel.Name = "bt_xx_Cancel"
        Me.bt_xx_Cancel.Size = New System.Drawing.Size(40, 40)
        Me.bt_xx_Cancel.TabIndex = 30
        Me.bt_xx_Cancel.TabStop = False
        Me.bt_xx_Cancel.UseVisualStyleBackColor = True
        '
        'bt_xx_OK
        '
        Me.bt_xx_OK.Image = My.Resources.Resources._109_AllAnnotations_Default_32x32_72
        Me.bt_xx_OK.Location = New System.Drawing.Point(12, 5)
        Me.bt_xx_OK.Name = "bt_xx_OK"
        Me.bt_xx_OK.Size = New System.Drawing.Size(40, 40)
        Me.bt_xx_OK.TabIndex = 29
        Me.bt_xx_OK.TabStop = False
        Me.bt_xx_OK.UseVisualStyleBackColor = True
        '
        'tb1
        '
        Me.tb1.Controls.Add(Me.Tab_Grund)
        Me.tb1.Controls.Add(Me.Tab_Taufe)
        Me.tb1.Controls.Add(Me.Tab_Beerd)
        Me.tb1.Controls.Add(Me.Tab_Ehe)
        Me.tb1.Controls.Add(Me.Tab_Anschr)
        Me.tb1.Controls.Add(Me.Tab_Beruf)
        Me.tb1.Controls.Add(Me.Tab_Text)
        Me.tb1.Controls.Add(Me.Tab_Paten)
        Me.tb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
