Imports System.IO
Imports System.Data.OleDb

''' <summary>
''' Every member except Preview and Indexlist is Shared, so all forms read and change one copy for
''' the whole process, and a value set by one screen stays until something overwrites it. If any
''' shared initializer below throws, every later access to this type fails with
''' TypeInitializationException.
''' </summary>
Public Class Cls_00_Def
    ''' <summary>
    ''' ReadOnly fixes the reference once the instance is constructed. Each Cls_00_Def instance
    ''' creates its own, unlike the shared fields.
    ''' </summary>
    Public ReadOnly Preview As New PreviewHandler
    ''' <summary>
    ''' A CultureInfo built from a name takes the user's regional overrides when that name matches
    ''' the current Windows culture, so output can differ between machines. The instance is writable
    ''' and shared, so changing its NumberFormat or DateTimeFormat affects every caller. With the
    ''' de-DE defaults, 1234.5 formats as "1.234,5".
    ''' </summary>
    Public Shared ci As New System.Globalization.CultureInfo("de-DE")
    ''' <summary>
    ''' This is set once, when the class is first used, and nothing here refreshes it. It holds that
    ''' local time, not the current time.
    ''' </summary>
    Public Shared dt As Date = Date.Now
    ''' <summary>
    ''' These strings are Nothing until filled. Concatenation with &amp; treats Nothing as empty,
    ''' but calling a method on one throws.
    ''' </summary>
    Public Shared str_AktJahr As String
    ''' <summary>
    ''' These date and time strings are not computed from dt or from each other anywhere in this
    ''' class. They stay Nothing until some caller assigns them, and they do not follow later
    ''' changes to dt.
    ''' </summary>
    Public Shared str_AktMon As String
    Public Shared str_AktTag As String
    Public Shared str_AktHH As String
    Public Shared str_AktMM As String
    Public Shared str_AktSS As String
    Public Shared str_AktDat As String
    Public Shared str_AktDatP As String
    Public Shared str_AktDat1 As String
    ''' <summary>
    ''' All path and file-name strings in this block start as Nothing. Joining one with &amp; still
    ''' works: if str_Path_1 is Nothing, str_Path_1 &amp; "a.mdb" gives just "a.mdb", which Windows
    ''' resolves against the current directory. Passing Nothing to Path.Combine throws
    ''' ArgumentNullException instead.
    ''' </summary>
    Public Shared str_Path_1 As String
    Public Shared str_Path_2 As String
    Public Shared str_Directory As String
    Public Shared str_PicDirectory As String
    ''' <summary>
    ''' This starts as Nothing, like the path strings above. Nothing in this class checks that it
    ''' names an existing file before a connection string is built from it.
    ''' </summary>
    Public Shared str_DBName As String
    Public Shared str_DBPfad1 As String
    Public Shared str_DBPfad2 As String
    Public Shared str_DBPfad3 As String
    Public Shared str_PfadGM As String
    Public Shared str_FileGM As String
    Public Shared str_PfadGed As String
    Public Shared str_FileGed As String
    ''' <summary>
    ''' str_Sort is a String, while int_Sort and int_Sort_Merk further down are separate Integer
    ''' fields. Setting one of them leaves the others unchanged.
    ''' </summary>
    Public Shared str_Sort As String
    Public Shared str_Ged As String
    Public Shared str_Ged1 As String
    Public Shared str_Ged2 As String
    Public Shared str_Ged3 As String
    ''' <summary>
    ''' int_GedAnz and int_Ged_Anz, a few lines below, are two distinct fields whose names differ
    ''' only by an underscore. Integer arithmetic in VB is overflow-checked by default, so adding 1
    ''' to 2,147,483,647 throws OverflowException rather than wrapping.
    ''' </summary>
    Public Shared int_GedAnz As Integer
    ''' <summary>
    ''' This is Nothing until assigned. Code that reads it must handle Nothing and an empty string
    ''' as two different states.
    ''' </summary>
    Public Shared str_Create As String
    ''' <summary>
    ''' An array declared with empty parentheses is Nothing until ReDim, so indexing it first throws
    ''' NullReferenceException. The same applies to every other array declared this way in this
    ''' class.
    ''' </summary>
    Public Shared str_IN1() As String
    ''' <summary>
    ''' This count is stored separately from str_IN1. Nothing here keeps the two consistent, so a
    ''' loop bound taken from this value can run past the array's upper index. Calling UBound on the
    ''' array before ReDim throws as well.
    ''' </summary>
    Public Shared int_in1 As Integer
    Public Shared str_Ged_TAG As String
    Public Shared str_Ged_Fil As String
    Public Shared str_Ged_Daten As String
    Public Shared str_Ged_Satz As String
    ''' <summary>
    ''' This is kept apart from int_GedAnz above, and both start at 0. Writing to one leaves the
    ''' other unchanged.
    ''' </summary>
    Public Shared int_Ged_Anz As Integer
    ''' <summary>
    ''' The trailing backslash is part of the value.
    ''' </summary>
    Public Shared str_LW_INI As String = "D:\"
    ''' <summary>
    ''' The explicit = 0 matches the default value of an Integer field, so the field starts at 0
    ''' either way.
    ''' </summary>
    Public Shared int_Akt_ID As Integer = 0
    '## Verbindung zur DB herstellen über "dbProv"
    Public Shared dbProv As String
    ''' <summary>
    ''' This is Nothing until assigned. If a Nothing string is assigned to an OleDbConnection's
    ''' ConnectionString, the property reads back as empty, and Open then throws
    ''' InvalidOperationException.
    ''' </summary>
    Public Shared dbGM As String
    ''' <summary>
    ''' There is one connection object per database, shared by every caller. Calling Open while it
    ''' is already open throws InvalidOperationException, so each user has to close it again. Having
    ''' two separate objects allows both databases to be open at the same time.
    ''' </summary>
    Public Shared con As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Both connections are created with no connection string, so ConnectionString must be set
    ''' before Open. Setting ConnectionString while a connection is open throws
    ''' InvalidOperationException, so a switch between database files needs Close first.
    ''' </summary>
    Public Shared conGM As New System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' OleDb matches parameters by position, not by name, so they must be added in the same order
    ''' as the ? placeholders. These commands are shared, so parameters and CommandText left by an
    ''' earlier caller stay until cleared.
    ''' </summary>
    Public Shared mySelect As New System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Each shared command is created without a Connection. ExecuteReader, ExecuteScalar and
    ''' ExecuteNonQuery throw InvalidOperationException until Connection is set and that connection
    ''' is open.
    ''' </summary>
    Public Shared mySelect1 As New System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' This command is separate from the two above. Its Connection, CommandText and Parameters are
    ''' not reset by anything in this class, so each of the three keeps whatever its last user left
    ''' in it.
    ''' </summary>
    Public Shared mySelectGM As New System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' One adapter and one DataSet serve every query. Fill into a table name that already exists in
    ''' myDataSet adds rows to that table, so clear it first when only the new result is wanted.
    ''' </summary>
    Public Shared myAdapter As New OleDbDataAdapter
    ''' <summary>
    ''' A DataSet holds any number of named tables. Because this one is never replaced here, tables
    ''' filled by earlier screens stay in memory until they are removed or cleared.
    ''' </summary>
    Public Shared myDataSet As New DataSet
    ''' <summary>
    ''' The DataView is created with no Table. It has nothing to sort or filter until a DataTable is
    ''' assigned to it, and RowFilter or Sort set before that assignment apply only once a table is
    ''' present.
    ''' </summary>
    Public Shared myDataView As New DataView
    ''' <summary>
    ''' These collections do not reject duplicates, so a reload has to call Clear first or entries
    ''' repeat.
    ''' </summary>
    Public Shared scA_Orte As New AutoCompleteStringCollection()
    ''' <summary>
    ''' A TextBox or ComboBox draws from one of these collections only when its
    ''' AutoCompleteCustomSource is set to it and its AutoCompleteSource is CustomSource. Because
    ''' the collections are shared, several controls can show the same list.
    ''' </summary>
    Public Shared scA_Konf As New AutoCompleteStringCollection()
    Public Shared scA_Date As New AutoCompleteStringCollection()
    Public Shared scA_Nam1 As New AutoCompleteStringCollection()
    Public Shared scA_Nam2 As New AutoCompleteStringCollection()
    Public Shared scA_Tod As New AutoCompleteStringCollection()
    Public Shared scA_Beruf As New AutoCompleteStringCollection()
    Public Shared scA_Q1 As New AutoCompleteStringCollection()
    Public Shared scA_Q2 As New AutoCompleteStringCollection()
    ''' <summary>
    ''' This is the last of the ten shared autocomplete lists. Each list is independent, so filling
    ''' one leaves the others empty.
    ''' </summary>
    Public Shared scA_Q3 As New AutoCompleteStringCollection()
    ''' <summary>
    ''' Assigning a new stream here does not close the previous one; whoever opens a stream has to
    ''' close it.
    ''' </summary>
    Public Shared myStream As Stream
    ''' <summary>
    ''' FileName and str_FileName are two separate strings, both Nothing at start. Assigning one
    ''' does not update the other.
    ''' </summary>
    Public Shared FileName As String
    Public Shared str_FileName As String
    ''' <summary>
    ''' Image implements IDisposable, and replacing this reference does not dispose the previous
    ''' image. An image opened with Image.FromFile keeps its file locked until it is disposed.
    ''' </summary>
    Public Shared Img_Pers As Image
    ''' <summary>
    ''' This is Nothing until assigned.
    ''' </summary>
    Public Shared CStyle As DataGridViewCellStyle
    ''' <summary>
    ''' These are ordinary mutable fields, not constants, so assigning to either changes every
    ''' comparison that uses it. myNull starts as False.
    ''' </summary>
    Public Shared myJa As Boolean = True
    ''' <summary>
    ''' Because myJa and myNein are writable, a comparison such as x = myNein gives the intended
    ''' result only while no code has changed myNein from False.
    ''' </summary>
    Public Shared myNein As Boolean = False
    ''' <summary>
    ''' Like any Boolean field without an initializer, this holds False, the same value as myNein at
    ''' start.
    ''' </summary>
    Public Shared myNull As Boolean
    Public Shared DB_Anz As Integer
    ''' <summary>
    ''' Both message strings are Nothing at start. MsgBox shows an empty text for Nothing, so
    ''' forgetting to set one gives a blank box rather than an error.
    ''' </summary>
    Public Shared str_Msg As String
    Public Shared str_Titel As String
    ''' <summary>
    ''' Both start at 0. For MsgBoxStyle that is OkOnly; for MsgBoxResult, 0 is no defined value,
    ''' since its values start at Ok = 1.
    ''' </summary>
    Public Shared style As MsgBoxStyle
    Public Shared response As MsgBoxResult
    ''' <summary>
    ''' These strings stay Nothing until assigned.
    ''' </summary>
    Public Shared str_ini As String
    Public Shared str_NM99 As String
    Public Shared str_XNeu As String
    ''' <summary>
    ''' This starts at 0, the default for Integer.
    ''' </summary>
    Public Shared int_Sprache As Integer
    ''' <summary>
    ''' Both form sizes start at 0. A Form whose Width or Height is set to 0 is raised to the system
    ''' minimum window size rather than disappearing.
    ''' </summary>
    Public Shared int_SC_FormW As Integer
    Public Shared int_SC_FormH As Integer
    ''' <summary>
    ''' The value has two spaces before the X, length 3, so any width or comparison has to count
    ''' them.
    ''' </summary>
    Public Shared str_X As String = "  X"
    ''' <summary>
    ''' The explicit = 0 equals the Integer default. The counter is shared, so it sums across all
    ''' screens until reset.
    ''' </summary>
    Public Shared int_Total_Error As Integer = 0
    ''' <summary>
    ''' These four title and name strings are fixed at start-up but remain writable shared fields,
    ''' so any screen can change them for the rest of the run.
    ''' </summary>
    Public Shared str_Prog_Titel As String = "Ahnenverwaltung"
    Public Shared str_Prog_Name As String = "NM-Ahnen"
    Public Shared str_Prog_Rel As String = "Rel: 1.0"
    Public Shared str_Copyright As String = "(c) Hans Muster, 2017, ff"
    ''' <summary>
    ''' Unlike most strings here, this starts as an empty string, not Nothing. str_DokPfad.Length is
    ''' therefore 0 rather than a NullReferenceException, although String.IsNullOrEmpty is True in
    ''' both cases.
    ''' </summary>
    Public Shared str_DokPfad As String = ""
    '## Screen W/H aus System abfragen
    Public Shared int_Screen_W As Integer = Screen.PrimaryScreen.WorkingArea.Width
    ''' <summary>
    ''' This is read at the same moment as int_Screen_W, so both values describe the same screen
    ''' state.
    ''' </summary>
    Public Shared int_Screen_H As Integer = Screen.PrimaryScreen.WorkingArea.Height
    '## Parameters
    Public Shared int_Navi_Height_Big As Integer = 70
    Public Shared int_Navi_Height_Low As Integer = 42
    ''' <summary>
    ''' int_Navi_Height and int_Navi_Width stay 0 until assigned. A control given a size of 0 is not
    ''' visible, so reading them before they are set lays controls out with no height.
    ''' </summary>
    Public Shared int_Navi_Height As Integer
    Public Shared int_Navi_Width As Integer
    ''' <summary>
    ''' This is a fixed 25 with no Big or Low variant, and it stays 25 whichever pair values are
    ''' chosen elsewhere.
    ''' </summary>
    Public Shared int_Menue_Height As Integer = 25
    Public Shared int_Menue_Width As Integer
    ''' <summary>
    ''' These are the grid row heights for the two pair values, 22 and 16. A DataGridView row height
    ''' below the grid's minimum row height raises an exception, so a smaller Low value would need
    ''' checking against that minimum.
    ''' </summary>
    Public Shared int_GridZeileH_Big As Integer = 22
    Public Shared int_GridZeileH_Low As Integer = 16
    Public Shared int_GridZeileH As Integer
    ''' <summary>
    ''' The button is square at 35 by 35. Because Navi heights are 70 and 42, a 35-pixel button fits
    ''' vertically under either value.
    ''' </summary>
    Public Shared int_Navi_Button_Height As Integer = 35
    Public Shared int_Navi_Button_Width As Integer = 35
    ''' <summary>
    ''' This is another Big and Low pair, 50 and 30, with int_pan_Height holding the chosen value
    ''' and starting at 0.
    ''' </summary>
    Public Shared int_pan_Height_Big As Integer = 50
    Public Shared int_pan_Height_Low As Integer = 30
    Public Shared int_pan_Height As Integer
    Public Shared int_pan_Width As Integer
    ''' <summary>
    ''' This pair is 18 and 10. int_RB_Loc stays 0 until one of the two is copied into it.
    ''' </summary>
    Public Shared int_RB_Loc_Big As Integer = 18
    Public Shared int_RB_Loc_Low As Integer = 10
    Public Shared int_RB_Loc As Integer
    ''' <summary>
    ''' This is a fixed height like int_Menue_Height, and it is equal to it at 25.
    ''' </summary>
    Public Shared int_Stst_Height As Integer = 25
    Public Shared int_Stst_Width As Integer
    ''' <summary>
    ''' These computed heights and widths have no initializer and start at 0. Nothing in this class
    ''' fills them, so they need assigning before any layout reads them.
    ''' </summary>
    Public Shared int_pan_01 As Integer
    Public Shared int_Vater_Height As Integer
    Public Shared int_Mutter_Height As Integer
    Public Shared int_Listbox_Gesamt_Height As Integer
    Public Shared int_lbx_Ehe_Height As Integer
    Public Shared int_lbx_Kinder_Height As Integer
    Public Shared int_lbx_Geschw_Height As Integer
    Public Shared int_lbx_Paten_Height As Integer
    Public Shared int_lbx_Zeugen_Height As Integer
    ''' <summary>
    ''' This starts at 0.
    ''' </summary>
    Public Shared int_NM_FeldNr As Integer
    Public Shared int_tb1_Width As Integer
    Public Shared int_tb1_Height As Integer
    Public Shared int_tb1_SubWidth As Integer
    Public Shared int_tb1_SubHeight As Integer
    ''' <summary>
    ''' The grid size starts at 0 by 0.
    ''' </summary>
    Public Shared int_Grid_W As Integer
    Public Shared int_Grid_H As Integer
    ''' <summary>
    ''' These six split-container sizes start at 0. They have no Big or Low counterparts.
    ''' </summary>
    Public Shared int_spc1_width As Integer
    Public Shared int_spc1_height As Integer
    Public Shared int_spc1_pan1_width As Integer
    Public Shared int_spc1_pan1_height As Integer
    Public Shared int_spc1_pan2_width As Integer
    Public Shared int_spc1_pan2_height As Integer
    ''' <summary>
    ''' This starts at 0 and sits beside dbl_GedID.
    ''' </summary>
    Public Shared int_GedFound As Integer = 0
    ''' <summary>
    ''' Many IDs in this class are held as Double. Double stores whole numbers exactly only up to
    ''' 9,007,199,254,740,992 (2^53).
    ''' </summary>
    Public Shared dbl_GedID As Double = 0
    ''' <summary>
    ''' The OK button is square at 40 by 40, larger than the 35 by 35 navigation buttons.
    ''' </summary>
    Public Shared int_bt_OK_Height As Integer = 40
    Public Shared int_bt_OK_Width As Integer = 40
    ''' <summary>
    ''' int_SplitDisW has no initializer and is 0, while int_SplitDisP starts at 12. The two are
    ''' independent fields.
    ''' </summary>
    Public Shared int_SplitDisW As Integer
    Public Shared int_SplitDisP As Integer = 12
    ''' <summary>
    ''' This width is 3 at start.
    ''' </summary>
    Public Shared int_BordW As Integer = 3
    ''' <summary>
    ''' Color is a structure, so assigning one of these fields to a control copies the value.
    ''' Changing the field afterwards does not recolour controls that were already set from it.
    ''' </summary>
    Public Shared col_Ant As Color = Color.AntiqueWhite
    Public Shared col_Back As Color = Color.Cornsilk
    Public Shared col_lbl As Color = Color.NavajoWhite
    Public Shared col_txt As Color = Color.White
    Public Shared col_Quelle As Color = Color.Gainsboro
    ''' <summary>
    ''' With three arguments, FromArgb sets alpha to 255, so this colour is opaque.
    ''' </summary>
    Public Shared col_btn As Color = Color.FromArgb(197, 215, 127)
    ''' <summary>
    ''' These two colours, PaleGreen and Tomato, are ordinary named colours, as is col_info1 below,
    ''' which has the same value as col_btn_OK.
    ''' </summary>
    Public Shared col_btn_OK As Color = Color.PaleGreen
    Public Shared col_btn_NO As Color = Color.Tomato
    Public Shared col_info1 As Color = Color.PaleGreen
    Public Shared col_info2 As Color = Color.Crimson
    ''' <summary>
    ''' col_Grid2 and col_btn_Mouse are both Gold. Changing one does not change the other.
    ''' </summary>
    Public Shared col_Grid1 As Color = Color.LemonChiffon
    Public Shared col_Grid2 As Color = Color.Gold
    Public Shared col_btn_Mouse As Color = Color.Gold
    ''' <summary>
    ''' These two colours are fixed at Blue and Red.
    ''' </summary>
    Public Shared col_tx_Mann As Color = Color.Blue
    Public Shared col_tx_Frau As Color = Color.Red
    ''' <summary>
    ''' This has no initializer, so it holds Color.Empty, which is not the same as Black: IsEmpty is
    ''' True. Setting a control's ForeColor to Color.Empty makes it take its parent's colour.
    ''' </summary>
    Public Shared col_tx_Geschl As Color
    ''' <summary>
    ''' This is Black at start.
    ''' </summary>
    Public Shared col_TabPositiv As Color = Color.Black
    Public Shared col_QInfo As Color = Color.WhiteSmoke
    Public Shared col_Pers As Color = Color.DarkGreen
    ''' <summary>
    ''' int_txt_Height starts at 0. It takes 18 or 12 only when one of the two following values is
    ''' copied into it.
    ''' </summary>
    Public Shared int_txt_Height As Integer
    Public Shared int_txt_Height_Big As Integer = 18
    Public Shared int_txt_Height_Low As Integer = 12
    ''' <summary>
    ''' The second text-height set repeats the same numbers, 18 and 12, as the first set, but as
    ''' separate fields. Changing one set leaves the other as it was.
    ''' </summary>
    Public Shared int_txt2_Height As Integer
    Public Shared int_txt2_Height_Big As Integer = 18
    Public Shared int_txt2_Height_Low As Integer = 12
    ''' <summary>
    ''' Both label widths are 80. They are independent fields.
    ''' </summary>
    Public Shared int_lbl_Width As Integer = 80
    Public Shared int_lbl2_Width As Integer = 80
    ''' <summary>
    ''' Each pair below is 20 and 14. The two unsuffixed height fields stay 0 until assigned.
    ''' </summary>
    Public Shared int_lbl_Height As Integer
    Public Shared int_lbl_Height_Big As Integer = 20
    Public Shared int_lbl_Height_Low As Integer = 14
    Public Shared int_lbl2_Height As Integer
    Public Shared int_lbl2_Height_Big As Integer = 20
    Public Shared int_lbl2_Height_Low As Integer = 14
    ''' <summary>
    ''' These are fixed widths with no Big or Low variant. int_txt3_width is spelled in lower case,
    ''' but VB names are case-insensitive, so int_txt3_Width refers to the same field. A new member
    ''' differing only in case would not compile.
    ''' </summary>
    Public Shared int_txt_Width As Integer = 400
    Public Shared int_txt1_Width As Integer = 80
    Public Shared int_txt2_Width As Integer = 160
    Public Shared int_txt3_width As Integer = 240
    Public Shared int_txt4_Width As Integer = 200
    Public Shared int_txt5_Width As Integer = 300
    Public Shared int_txt6_Width As Integer = 300
    ''' <summary>
    ''' The three date-part widths add up to 20 + 20 + 40 = 80, equal to int_txt1_Width.
    ''' int_DatP_Width at 4 is separate from that sum.
    ''' </summary>
    Public Shared int_DatTT_Width As Integer = 20
    Public Shared int_DatMM_Width As Integer = 20
    Public Shared int_DatJJ_Width As Integer = 40
    Public Shared int_DatP_Width As Integer = 4
    ''' <summary>
    ''' int_Dat_Height is 0 until one of the pair, 18 or 12, is copied into it.
    ''' </summary>
    Public Shared int_Dat_Height As Integer
    Public Shared int_Dat_Height_Big As Integer = 18
    Public Shared int_Dat_Height_Low As Integer = 12
    ''' <summary>
    ''' The group-box width is fixed at 400. Its height follows the usual pair, 50 or 30, through
    ''' int_gbx_Height.
    ''' </summary>
    Public Shared int_gbx_Width As Integer = 400
    Public Shared int_gbx_Height As Integer
    Public Shared int_gbx_Height_Big As Integer = 50
    Public Shared int_gbx_Height_Low As Integer = 30
    ''' <summary>
    ''' This box is 600 wide. Its height pair is 200 and 120.
    ''' </summary>
    Public Shared int_gbx91_Width As Integer = 600
    Public Shared int_gbx91_Height As Integer
    Public Shared int_gbx91_Height_Big As Integer = 200
    Public Shared int_gbx91_Height_Low As Integer = 120
    ''' <summary>
    ''' These have no initializer and stay 0 until assigned.
    ''' </summary>
    Public Shared int_Para_Tab_Width As Integer
    ''' <summary>
    ''' The two list widths are 400 and 500.
    ''' </summary>
    Public Shared int_lbx_Width As Integer = 400
    Public Shared int_lbx_Width_Rechts As Integer = 500
    Public Shared int_dgv_SizeB As Integer
    Public Shared int_dgv_SizeH As Integer
    ''' <summary>
    ''' The list-height pair is 50 and 30, through int_lbx_Height.
    ''' </summary>
    Public Shared int_lbx_Height As Integer
    Public Shared int_lbx_Height_Big As Integer = 50
    Public Shared int_lbx_Height_Low As Integer = 30
    Public Shared int_rbt01_Width As Integer
    Public Shared int_rbt01_Height As Integer
    ''' <summary>
    ''' The tab control is 450 wide. Its height pair is 400 and 300.
    ''' </summary>
    Public Shared int_tab_Width As Integer = 450
    Public Shared int_tab_Height As Integer
    Public Shared int_tab_Height_Big As Integer = 400
    Public Shared int_tab_Height_Low As Integer = 300
    ''' <summary>
    ''' This width is 400. The height pair, 400 and 240, is the only pair here where the Low value
    ''' is 60 percent of the Big one rather than about 60 to 70 percent.
    ''' </summary>
    Public Shared int_gbx3_Width As Integer = 400
    Public Shared int_gbx3_Height As Integer
    Public Shared int_gbx3_Height_Big As Integer = 400
    Public Shared int_gbx3_Height_Low As Integer = 240
    ''' <summary>
    ''' This is a fixed 500 with no Big or Low variant.
    ''' </summary>
    Public Shared int_rtx_Text_Height As Integer = 500
    ''' <summary>
    ''' Both start at 10, unlike the int_Pos_ fields below, which start at 0.
    ''' </summary>
    Public Shared int_x As Integer = 10
    Public Shared int_y As Integer = 10
    ''' <summary>
    ''' int_Pos_Y2 has a capital Y while int_Pos_x2 has a lower-case x. Because names are
    ''' case-insensitive, int_Pos_y2 would mean the same field as int_Pos_Y2.
    ''' </summary>
    Public Shared int_Pos_x As Integer
    Public Shared int_Pos_x2 As Integer
    Public Shared int_Pos_y As Integer
    Public Shared int_Pos_Y2 As Integer
    ''' <summary>
    ''' These counters start at 0.
    ''' </summary>
    Public Shared int_Zeil As Integer
    Public Shared int_ZDiff As Integer
    ''' <summary>
    ''' The spacing pairs are 3 and 2. int_ZDiff and int_BDiff stay 0 until one value is chosen.
    ''' </summary>
    Public Shared int_ZDiff_Big As Integer = 3
    Public Shared int_ZDiff_Low As Integer = 2
    Public Shared int_BDiff As Integer
    Public Shared int_BDiff_Big As Integer = 3
    Public Shared int_BDiff_Low As Integer = 2
    ''' <summary>
    ''' This starts at 0, while int_SelPara is explicitly set to 0.
    ''' </summary>
    Public Shared int_SelCol As Integer
    Public Shared int_SelPara As Integer = 0
    ''' <summary>
    ''' These eleven Integer fields all start at 0.
    ''' </summary>
    Public Shared int_Imp01 As Integer
    Public Shared int_Imp02 As Integer
    Public Shared int_Imp03 As Integer
    Public Shared int_Imp04 As Integer
    Public Shared int_Imp05 As Integer
    Public Shared int_Imp06 As Integer
    Public Shared int_Imp07 As Integer
    Public Shared int_Imp08 As Integer
    Public Shared int_Imp09 As Integer
    Public Shared int_Imp10 As Integer
    Public Shared int_Imp11 As Integer
    ''' <summary>
    ''' This is explicitly 1, not 0 like most counters here.
    ''' </summary>
    Public Shared int_Monitor As Integer = 1
    ''' <summary>
    ''' These sizes stay 0 until assigned.
    ''' </summary>
    Public Shared int_91_Height As Integer
    Public Shared int_91_Width As Integer
    Public Shared int_Zeig_Pers As Double
    ''' <summary>
    ''' Both screen coordinates start at 0.
    ''' </summary>
    Public Shared int_Screen_x As Integer
    Public Shared int_Screen_y As Integer
    ''' <summary>
    ''' This field has no As clause, so it is typed Object, not Font. That compiles only under
    ''' Option Strict Off, and every use is late-bound. The same holds for the other fonts, dgv_M,
    ''' dgv_F, str_Sel_Anz, str_Info_00 and str_Sel31_Bez to str_Sel33_Bez.
    ''' </summary>
    Public Shared font_Header_Person = New Font("Calibri", 12, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    ''' <summary>
    ''' If Calibri is not installed, the Font constructor substitutes another family instead of
    ''' throwing. The last argument, 0, is the GDI character-set value for ANSI.
    ''' </summary>
    Public Shared font_Foretext_Big = New Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Public Shared font_Foretext_1024 = New Font("Calibri", 8, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    ''' <summary>
    ''' This starts as Nothing. A control whose Font is set to Nothing falls back to its parent's
    ''' font.
    ''' </summary>
    Public Shared font_Foretext As Object                           '## Groeße abhängig vom Bildschrim 
    ''' <summary>
    ''' These bold fonts follow the same Big and 1024 pattern at sizes 10 and 9. font_Foretext_Bold
    ''' holds Nothing until one of them is assigned.
    ''' </summary>
    Public Shared font_Foretext_Bold_Big = New Font("Calibri", 10, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Public Shared font_Foretext_Bold_1024 = New Font("Calibri", 9, FontStyle.Bold, GraphicsUnit.Point, CType(0, Byte))
    Public Shared font_Foretext_Bold As Object                           '## Groeße abhängig vom Bildschrim 
    ''' <summary>
    ''' The label fonts are 9 and 8 point. font_Liste is a fixed 8 point with no counterpart.
    ''' </summary>
    Public Shared font_Label_Big = New Font("Calibri", 9, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Public Shared font_Label_1024 = New Font("Calibri", 8, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Public Shared font_Liste = New Font("Calibri", 8, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Public Shared font_Label As Object                           '## Groeße abhängig vom Bildschrim 
    ''' <summary>
    ''' Each style is created with every property unset. A cell given one of them takes its
    ''' inherited values for any property not set on the style.
    ''' </summary>
    Public Shared dgv_M = New DataGridViewCellStyle
    Public Shared dgv_F = New DataGridViewCellStyle
    '## Grundfunktionen
    Public Shared int_Stat_H1 As Integer = 22           '## Höhe Status Hintergrund  bei allgemeinen Fehlermeldungen
    Public Shared int_Stat_H2 As Integer = 17           '## Höhe Status Vordergrund  bei allgemeinen Fehlermeldungen
    ''' <summary>
    ''' int_Sort is 0 and SortDir is an empty string, not Nothing. A check for SortDir = "" is
    ''' therefore True at start.
    ''' </summary>
    Public Shared int_Sort As Integer = 0
    Public Shared SortDir As String = ""
    ''' <summary>
    ''' This starts as an empty string. The header string on the next line is fixed text stored in a
    ''' writable field.
    ''' </summary>
    Public Shared str_Sort_Search As String = ""
    Public Shared str_Search_Header As String = "GalvaTor_Suche"
    ''' <summary>
    ''' These three Doubles start at 0.
    ''' </summary>
    Public Shared dbl_ID As Double
    Public Shared dbl_Max As Double
    Public Shared dbl_Max_ID As Double
    ''' <summary>
    ''' This is Object holding an empty string. Late-bound use means assigning a number later
    ''' changes its runtime type without a compile error.
    ''' </summary>
    Public Shared str_Sel_Anz = ""
    '## InfoParameters
    Public Shared int_Info_Type As Integer = 0
    ''' <summary>
    ''' This Object starts as an empty string, while the two following info texts are typed String.
    ''' </summary>
    Public Shared str_Info_00 = ""
    Public Shared str_Info_01 As String = "Basis-Daten werden geladen - bin gleich bereit"
    Public Shared str_Info_02 As String = "etwas Geduld - Daten werden aufbereitet"
    ''' <summary>
    ''' lng_HID is a Long at 0. int_Merk_Neu and int_Merk_Tab_Grund start at 1, unlike the other
    ''' markers, which start at 0.
    ''' </summary>
    Public Shared int_Merk_Orte1 As Integer = 0
    Public Shared lng_HID As Long = 0
    Public Shared int_Merk_Neu As Integer = 1
    Public Shared int_Merk_Tab_Grund As Integer = 1
    Public Shared int_Merk_Liste As Integer = 0
    Public Shared int_Merk_SortError As Integer = 0
    ''' <summary>
    ''' This starts at 100.
    ''' </summary>
    Public Shared int_FL As Integer = 100
    ''' <summary>
    ''' These three selection markers start at 0.
    ''' </summary>
    Public Shared int_Sel_Tab As Integer = 0
    Public Shared int_Sel_TabX As Integer = 0
    Public Shared int_Sel_TabY As Integer = 0
    ''' <summary>
    ''' The number in a VB array declaration is the upper index, so (34) gives 35 entries, 0 to 34.
    ''' </summary>
    Public Shared str_t91_Head(34) As String
    ''' <summary>
    ''' All eight Art fields start at 0 and mirror the eight str_*_Art strings declared further
    ''' down, which start as Nothing.
    ''' </summary>
    Public Shared int_Konf As Integer = 0
    Public Shared int_GDat_Art As Integer = 0
    Public Shared int_SDat_Art As Integer = 0
    Public Shared int_TDat_Art As Integer = 0
    Public Shared int_FDat_Art As Integer = 0
    Public Shared int_EDat1_Art As Integer = 0
    Public Shared int_EDat2_Art As Integer = 0
    Public Shared int_EDat3_Art As Integer = 0
    Public Shared int_BDat_Art As Integer = 0
    ''' <summary>
    ''' 8 entries, index 0 to 7.
    ''' </summary>
    Public Shared str_Tab_Event(7) As String
    ''' <summary>
    ''' These markers start at 0.
    ''' </summary>
    Public Shared int_Merk_VUP As Integer = 0
    Public Shared int_Merk_MUP As Integer = 0
    Public Shared int_QuellMask As Integer = 0
    ''' <summary>
    ''' These four arrays have 13 entries each, 0 to 12. A loop up to 12 inclusive stays in range;
    ''' 13 does not.
    ''' </summary>
    Public Shared int_Event_OK(12) As Integer
    Public Shared t13_Tab_ID(12) As Integer
    Public Shared p_str_Quelle(12) As String
    Public Shared str_QuellenTyp(12) As String
    ''' <summary>
    ''' Both start at 0.
    ''' </summary>
    Public Shared int_QuellenTyp As Integer = 0
    Public Shared int_QVersion As Integer = 0
    '## PDF-Parameter
    Public Shared Filepdf As String
    Public Shared str_DateiEndung As String
    Public Shared str_Dat_H As String
    Public Shared str_Tab As String
    Public Shared str_Pfad_Pic As String
    Public Shared str_PersPic As String
    Public Shared p_akt_Komm As String
    '## Info01
    Public Shared str_Info01 As String
    Public Shared str_InfoTyp As String
    '##
    Public Shared int_Find As Integer = 0
    Public Shared int_PDFZeigen As Integer = 0
    Public Shared int_Info01 As Integer = 0
    Public Shared int_Info02 As Integer = 0
    Public Shared int_Merk_info As Integer = 0
    ''' <summary>
    ''' Each Min is lower than its matching Max. The pairs are 15..85, 15..55, 18..85, 15..85 and
    ''' 20..85.
    ''' </summary>
    Public Shared int_Delta_Vater_Min As Integer = 15
    Public Shared int_Delta_Mutter_Min As Integer = 15
    Public Shared int_Delta_Ehe_Min As Integer = 18
    Public Shared int_Delta_Pate_Min As Integer = 15
    Public Shared int_Delta_Zeuge_Min As Integer = 20
    Public Shared int_Delta_Vater_Max As Integer = 85
    Public Shared int_Delta_Mutter_Max As Integer = 55
    Public Shared int_Delta_Ehe_Max As Integer = 85
    Public Shared int_Delta_Pate_Max As Integer = 85
    Public Shared int_Delta_Zeuge_Max As Integer = 85
    ''' <summary>
    ''' These nine Integer fields start at 0. Nothing in this class computes one set from the
    ''' others.
    ''' </summary>
    Public Shared int_Old1_J As Integer
    Public Shared int_Old1_M As Integer
    Public Shared int_Old1_T As Integer
    Public Shared int_Old2_J As Integer
    Public Shared int_Old2_M As Integer
    Public Shared int_Old2_T As Integer
    Public Shared int_Diff_J As Integer
    Public Shared int_Diff_M As Integer
    Public Shared int_Diff_T As Integer
    '##
    Public Shared a_dbl_t99 As Double
    Public Shared a_int_Lfd As Integer
    Public Shared a_str_Name As String
    Public Shared a_str_GebName As String
    Public Shared a_str_Vorname As String
    Public Shared a_str_GDat As String
    Public Shared a_str_TI As String
    Public Shared a_str_Aktion As String
    '##
    Public Shared a_dbl_t88 As Double
    Public Shared a_int_t88_Feld As Integer
    Public Shared a_int_t88_Tab As Integer
    Public Shared a_str_t88_Datum As String
    Public Shared a_str_t88_Text As String
    Public Shared a_str_t88_Feldbez As String
    Public Shared a_str_t88_Tabbez As String
    Public Shared a_str_t88_Zeit As String
    '##
    Public Shared x_int_ID As Integer()
    Public Shared x_str_Name As String()
    Public Shared x_str_GName As String()
    Public Shared x_str_VName As String()
    Public Shared x_str_GDat As String()
    Public Shared x_str_SDat As String()
    Public Shared x_str_GOrt As String()
    Public Shared x_str_SOrt As String()
    Public Shared x_str_GSort As String()
    Public Shared x_str_SSort As String()
    '##
    Public Shared str_Tab_Komm(50) As String
    ''' <summary>
    ''' 9 by 21 = 189 cells: first index 0 to 8, second index 0 to 20.
    ''' </summary>
    Public Shared str_FeldBez(8, 20) As String
    ''' <summary>
    ''' Both history arrays have 51 entries. Writing to index 51 throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared int_His_Nr(50) As Integer
    Public Shared str_His(50) As String
    ''' <summary>
    ''' 8 by 26 = 208 cells. str_Tab_Text on the next line has 8 entries, the same as the first
    ''' dimension here.
    ''' </summary>
    Public Shared str_Feld_Text(7, 25) As String
    ''' <summary>
    ''' The 8 entries here match the 0 to 7 first dimension of str_Feld_Text.
    ''' </summary>
    Public Shared str_Tab_Text(7) As String
    ''' <summary>
    ''' Five arrays of 16 entries each, index 0 to 15.
    ''' </summary>
    Public Shared int_Druck_Spalte(15) As Integer
    ''' <summary>
    ''' The String arrays start with every entry Nothing and the Integer arrays with every entry 0.
    ''' </summary>
    Public Shared int_Druck_Spaltx(15) As Integer
    Public Shared int_Druck_TabID(15) As Integer
    Public Shared str_Druck_Spalte(15) As String
    Public Shared str_Druck_SpaltN(15) As String
    ''' <summary>
    ''' Both start at 0.
    ''' </summary>
    Public Shared int_SPZ As Integer = 0
    Public Shared int_GBreite As Integer = 0
    '## Gedcom
    Public Shared Gen_01 As Integer(,)
    Public Shared Gen_02 As Integer(,)
    Public Shared Gen_03 As Integer(,)
    Public Shared Gen_04 As Integer(,)
    Public Shared Gen_05 As Integer(,)
    Public Shared Gen_06 As Integer(,)
    Public Shared Gen_07 As Integer(,)
    Public Shared Gen_08 As Integer(,)
    Public Shared Gen_09 As Integer(,)
    Public Shared Gen_10 As Integer(,)
    Public Shared Gen_11 As Integer(,)
    Public Shared Gen_12 As Integer(,)
    Public Shared Gen_13 As Integer(,)
    Public Shared Gen_14 As Integer(,)
    Public Shared Gen_15 As Integer(,)
    ''' <summary>
    ''' These fifteen counters start at 0.
    ''' </summary>
    Public Shared GenZ01 As Integer
    Public Shared GenZ02 As Integer
    Public Shared GenZ03 As Integer
    Public Shared GenZ04 As Integer
    Public Shared GenZ05 As Integer
    Public Shared GenZ06 As Integer
    Public Shared GenZ07 As Integer
    Public Shared GenZ08 As Integer
    Public Shared GenZ09 As Integer
    Public Shared GenZ10 As Integer
    Public Shared GenZ11 As Integer
    Public Shared GenZ12 As Integer
    Public Shared GenZ13 As Integer
    Public Shared GenZ14 As Integer
    Public Shared GenZ15 As Integer
    ''' <summary>
    ''' These fifteen Integer fields start at 0.
    ''' </summary>
    Public Shared int_ST1 As Integer
    Public Shared int_ST2 As Integer
    Public Shared int_ST3 As Integer
    Public Shared int_ST4 As Integer
    Public Shared int_ST5 As Integer
    Public Shared int_ST6 As Integer
    Public Shared int_ST7 As Integer
    Public Shared int_ST8 As Integer
    Public Shared int_ST9 As Integer
    Public Shared int_ST10 As Integer
    Public Shared int_ST11 As Integer
    Public Shared int_ST12 As Integer
    Public Shared int_ST13 As Integer
    Public Shared int_ST14 As Integer
    Public Shared int_ST15 As Integer
    ''' <summary>
    ''' These one-dimensional arrays are Nothing until ReDim. Gen_ID, Gen_Vater and Gen_Mutter are
    ''' Long, while Gen_Kekule and Gen_Stufe are Integer, so values moved between them can overflow
    ''' Integer.
    ''' </summary>
    Public Shared Gen_Str As String()
    Public Shared Gen_Str1 As String()
    Public Shared int_GenZ As Integer
    Public Shared Gen_STZ As Integer
    Public Shared Gen_SP As Integer
    Public Shared Gen_ID As Long()
    Public Shared Gen_Kind As Integer
    Public Shared Gen_Kekule As Integer()
    Public Shared Gen_Vater As Long()
    Public Shared Gen_Mutter As Long()
    Public Shared Gen_Stufe As Integer()
    Public Shared Gen_StufID As Integer()
    Public Shared Gen_Tab_Ins As Integer
    Public Shared Gen_Tab_Read As Integer
    Public Shared Gen_Kek As Integer
    Public Shared Gen_Stuf As Integer
    Public Shared Gen_XStuf As Integer
    Public Shared Gen_XStufe As Integer()
    Public Shared Gen_Nach_Max As Integer
    Public Shared Gen_Grad As String
    ''' <summary>
    ''' Gen_NF is a two-dimensional Long array, Nothing at start, and it carries the same ReDim
    ''' Preserve limit as the Gen_ arrays above.
    ''' </summary>
    Public Shared Gen_NF As Long(,)
    Public Shared Gen_AltID As Long()
    Public Shared Gen_Alt1 As String()
    Public Shared Gen_x1 As Integer()
    Public Shared Gen_x2 As Integer()
    Public Shared Gen_NF_High As Integer
    Public Shared Gen_Start As String
    Public Shared Gen_Nr As Integer
    ''' <summary>
    ''' dbl_Anz_Seit is Double while int_Anz_Seit is Integer. Converting 2.5 with CInt gives 2, and
    ''' converting 3.5 gives 4.
    ''' </summary>
    Public Shared dbl_Anz_Seit As Double
    Public Shared int_Anz_Seit As Integer
    Public Shared int_Anz_Sub As Integer
    ''' <summary>
    ''' Gen_Lg starts at 5 and int_NF_Seit_Max at 31. Both are writable fields, not constants.
    ''' </summary>
    Public Shared Gen_Lg As Integer = 5
    Public Shared int_NF_Seit_Max As Integer = 31
    ''' <summary>
    ''' These eight line arrays start as Nothing.
    ''' </summary>
    Public Shared Gen_Zeil1 As String()
    Public Shared Gen_Zeil2 As String()
    Public Shared Gen_Zeil3 As String()
    Public Shared Gen_Zeil4 As String()
    Public Shared Gen_Zeil5 As String()
    Public Shared Gen_Zeil6 As String()
    Public Shared Gen_Zeil7 As String()
    Public Shared Gen_Zeil8 As String()
    Public Shared Gen_Zeilen As Integer
    ''' <summary>
    ''' These eight header strings are Nothing until assigned.
    ''' </summary>
    Public Shared Gen_Head01 As String
    Public Shared Gen_Head02 As String
    Public Shared Gen_Head03 As String
    Public Shared Gen_Head04 As String
    Public Shared Gen_Head05 As String
    Public Shared Gen_Head06 As String
    Public Shared Gen_Head07 As String
    Public Shared Gen_Head08 As String
    ''' <summary>
    ''' This starts at -1, not 0. Used directly as an array index, -1 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public Shared int_Ged_Tab As Integer = -1
    Public Shared int_Gedcom As Integer
    ''' <summary>
    ''' These Ged_ arrays are Nothing until ReDim. Ged_ID is Long, while Ged_Ehe, Ged_P1 and Ged_P2
    ''' further down are Double.
    ''' </summary>
    Public Shared Ged_ID() As Long
    Public Shared Ged_Name() As String
    Public Shared Ged_Geschlecht() As String
    Public Shared Ged_Beruf() As String
    Public Shared Ged_Adresse() As String
    Public Shared Ged_GebDatum() As String
    Public Shared Ged_Religion() As String
    Public Shared Ged_BeerdDatum() As String
    Public Shared Ged_TaufDatum() As String
    Public Shared Ged_StDatum() As String
    Public Shared Ged_StOrt() As String
    Public Shared Ged_GebOrt() As String
    Public Shared Ged_TaufOrt() As String
    Public Shared Ged_BeerdOrt() As String
    Public Shared Ged_Ort As String
    ''' <summary>
    ''' These five markers start at 0.
    ''' </summary>
    Public Shared int_GdMerk_Birt As Integer = 0
    Public Shared int_GdMerk_Chr As Integer = 0
    Public Shared int_GdMerk_Deat As Integer = 0
    Public Shared int_GdMerk_Reli As Integer = 0
    Public Shared int_GdMerk_Buri As Integer = 0
    ''' <summary>
    ''' These Double arrays start as Nothing.
    ''' </summary>
    Public Shared Ged_Ehe() As Double
    Public Shared Ged_P1() As Double
    Public Shared Ged_P2() As Double
    ' Import: Eltern je Person (Index wie Ged_ID), Heirat je Familie (Index wie Ged_P1), CHIL-Zeilen
    Public Shared Ged_Vater() As Double
    Public Shared Ged_Mutter() As Double
    Public Shared Ged_EheDatum() As String
    Public Shared Ged_EheOrt() As String
    Public Shared Ged_Kind() As Double
    ''' <summary>
    ''' This is Integer while Ged_Kind is Double.
    ''' </summary>
    Public Shared Ged_KindFam() As Integer
    ''' <summary>
    ''' These three counters start at 0.
    ''' </summary>
    Public Shared int_Ged_Fam As Integer = 0
    Public Shared int_Ged_Kind As Integer = 0
    Public Shared int_GdMerk_Marr As Integer = 0
    ''' <summary>
    ''' Members declared with Dim in a structure are Public, so Feld1 to Feld3 can be read and set
    ''' from outside.
    ''' </summary>
    Public Structure Sortfelder
        ''' <summary>
        ''' Each field defaults to 0, so New Sortfelder() gives (0, 0, 0).
        ''' </summary>
        Dim Feld1 As Integer
        Dim Feld2 As Integer
        Dim Feld3 As Integer
    End Structure
    ''' <summary>
    ''' Sortfelder is a structure, so Indexlist(i) returns a copy and Indexlist(i).Feld1 = x does
    ''' not compile. To change an entry, copy it out, edit the copy and store it back. Unlike the
    ''' shared fields, each instance has its own list.
    ''' </summary>
    Public Indexlist As List(Of Sortfelder) = New List(Of Sortfelder)

    ''' <summary>
    ''' These working values all start at 0 or Nothing and are shared across every caller.
    ''' </summary>
    Public Shared int_Anz As Integer
    Public Shared int_i01 As Integer
    Public Shared int_i02 As Integer
    Public Shared int_i03 As Integer
    Public Shared int_i04 As Integer
    Public Shared int_T1 As Integer
    Public Shared int_T2 As Integer
    Public Shared int_T3 As Integer
    Public Shared int_T4 As Integer
    Public Shared int_T5 As Integer
    Public Shared int_GOrt As Integer
    Public Shared int_TOrt As Integer
    Public Shared int_SOrtx As Integer
    Public Shared int_BOrt As Integer
    Public Shared int_EOrt1 As Integer
    Public Shared int_EOrt2 As Integer
    Public Shared int_XOrt As Integer
    Public Shared int_Sel_Event As Integer
    Public Shared int_Sel_Ort As Integer
    Public Shared int_Para_x As Integer
    Public Shared int_Para_y As Integer
    Public Shared int_Tab_x As Integer
    ''' <summary>
    ''' These SQL-part strings start as Nothing. Concatenating them into a command with &amp; turns
    ''' Nothing into an empty string, so an unset str_Where adds nothing to the text.
    ''' </summary>
    Public Shared str_Insert As String
    Public Shared str_Where As String
    Public Shared str_Where1 As String
    Public Shared str_Where2 As String
    Public Shared str_Order As String
    Public Shared str_HFeld As String
    Public Shared str_HDat1 As String
    Public Shared str_HDat2 As String
    Public Shared str_HDat3 As String
    Public Shared str_Aufgabe As String
    Public Shared str_DatV1 As String
    Public Shared str_DatV2 As String
    Public Shared str_SearchX As String
    Public Shared str_TX_Ort1 As String
    Public Shared str_TX_Ort2 As String
    Public Shared str_TX_Ort3 As String
    '## GalvaTor
    Public Shared lng_ID As Long()
    Public Shared lng_Pers As Long
    Public Shared lng_Ehe_ID As Long()
    Public Shared int_Ehe As Integer
    Public Shared int_Pos_E As Integer
    Public Shared int_TZ_Typ As Integer
    Public Shared lng_Ges_ID As Long()
    Public Shared int_Ges_Typ As Integer()
    Public Shared int_Ges As Integer
    Public Shared int_Pos_G As Integer
    Public Shared lng_Kind_ID As Long()
    Public Shared int_Kind As Integer
    Public Shared int_Pos_K As Integer
    Public Shared lng_Pate_ID As Long()
    Public Shared int_Pate As Integer
    Public Shared int_Pos_P As Integer
    Public Shared lng_Pate1_ID As Long()
    Public Shared int_Pate1 As Integer
    Public Shared int_Pos_P1 As Integer
    Public Shared lng_Zeuge_ID As Long()
    Public Shared int_Zeuge As Integer
    Public Shared int_Pos_Z As Integer
    ''' <summary>
    ''' These counters start at 0.
    ''' </summary>
    Public Shared int_Adr As Integer
    Public Shared int_Adr_Akt As Integer
    Public Shared int_Lfd As Integer
    Public Shared int_BerufN As Integer
    ''' <summary>
    ''' These pairs of a Long array with a count and a position follow the same layout as
    ''' lng_Zeuge_ID and start as Nothing and 0.
    ''' </summary>
    Public Shared lng_Zeuge1_ID As Long()
    Public Shared int_Zeuge1 As Integer
    Public Shared int_Pos_Z1 As Integer
    Public Shared lng_Zeuge2_ID As Long()
    Public Shared int_Zeuge2 As Integer
    Public Shared int_Pos_Z2 As Integer
    Public Shared lng_Beruf_ID As Long()
    Public Shared int_Beruf As Integer
    Public Shared int_Pos_B As Integer
    ''' <summary>
    ''' These markers all start at 0.
    ''' </summary>
    Public Shared int_Anz_Komm As Integer
    Public Shared int_Merk_Plausi As Integer
    Public Shared int_Merk_Tab_Ehe As Integer
    Public Shared int_Merk_Tab_Taufe As Integer
    Public Shared int_Merk_Tab_Beerd As Integer
    Public Shared int_Merk_Tab_Beruf As Integer
    Public Shared int_Merk_Tab_Text As Integer
    Public Shared int_Merk_Tab_Anschr As Integer
    Public Shared int_Merk_Tab_Paten As Integer
    Public Shared int_Merk_Tab_Quelle As Integer
    Public Shared int_Merk_First As Integer
    Public Shared int_Merk_Search As Integer
    Public Shared int_Merk_Tab As Integer
    Public Shared int_Merk_Sel As Integer
    Public Shared int_Merk_Where As Integer
    Public Shared int_Merk_STyp As Integer
    Public Shared int_Merk_Plausi_Search As Integer
    Public Shared int_lby_Pos As Integer
    Public Shared int_Merk_Bild As Integer
    Public Shared int_Merk_vgl As Integer
    Public Shared int_Merk_Import As Integer
    ''' <summary>
    ''' dbl_Max_T04 is Double at 0. dt_Date is a Date without an initializer, so it holds
    ''' Date.MinValue, midnight on 1 January of year 1, not today.
    ''' </summary>
    Public Shared dbl_Max_T04 As Double
    Public Shared dt_Date As Date
    ''' <summary>
    ''' These parameter fields start at 0 or Nothing.
    ''' </summary>
    Public Shared int_Para_Typ As Integer
    Public Shared int_SubTyp As Integer
    Public Shared int_Para_i1 As Integer
    Public Shared int_Para_i2 As Integer
    Public Shared int_Para_i3 As Integer
    Public Shared str_Para_tx1 As String
    Public Shared str_Para_tx2 As String
    Public Shared str_Para_tx3 As String
    Public Shared int_Para_Feld As Integer
    Public Shared int_P1 As Integer
    Public Shared int_P2 As Integer
    Public Shared int_P3 As Integer
    Public Shared str_t1 As String
    Public Shared str_t2 As String
    Public Shared str_t3 As String
    Public Shared int_High_Datum As Integer
    Public Shared int_High_Konf As Integer
    Public Shared int_High_Para As Integer
    Public Shared int_Mess_Retour As Integer
    ''' <summary>
    ''' These two arrays are Double and String and start as Nothing.
    ''' </summary>
    Public Shared tab_Beruf_ID As Double()
    Public Shared tab_Beruf_Bez As String()
    '##
    Public Shared tab_Reiter As String()
    ''' <summary>
    ''' These start at 0.
    ''' </summary>
    Public Shared int_AnzDB As Integer
    Public Shared dbl_Beruf_Max As Double
    Public Shared dbl_Pers_ID As Double
    Public Shared dbl_Sel_ID As Double
    Public Shared dbl_T04_Max As Double
    Public Shared dbl_T04_Max1 As Double
    Public Shared dbl_T41_ID As Double
    Public Shared dbl_Tmp As Double
    Public Shared dbl_PosS As Double
    Public Shared dbl_a04_ID As Double
    Public Shared dbl_Ehe41 As Double
    ''' <summary>
    ''' temp_ID is a Double array, Nothing at start.
    ''' </summary>
    Public Shared temp_ID As Double()
    Public Shared int_Max_LFD As Integer
    Public Shared int_Anz_Adr As Integer
    Public Shared dbl_x As Double
    Public Shared dbl_Vater As Double
    Public Shared dbl_Mutter As Double
    Public Shared dbl_Last_ID As Double
    Public Shared dbl_First_ID As Double
    ''' <summary>
    ''' Each table has an S and a D string. For t10 and t11 the D field is declared before the S
    ''' field, but the pairing is by suffix, not by declaration order.
    ''' </summary>
    Public Shared str_DBS_a00 As String
    Public Shared str_DBD_a00 As String
    Public Shared str_DBS_a01 As String
    Public Shared str_DBD_a01 As String
    Public Shared str_DBS_a02 As String
    Public Shared str_DBD_a02 As String
    Public Shared str_DBS_a03 As String
    Public Shared str_DBD_a03 As String
    Public Shared str_DBS_a04 As String
    Public Shared str_DBD_a04 As String
    Public Shared str_DBS_a05 As String
    Public Shared str_DBD_a05 As String
    Public Shared str_DBS_a06 As String
    Public Shared str_DBD_a06 As String
    Public Shared str_DBS_a07 As String
    Public Shared str_DBD_a07 As String
    Public Shared str_DBS_a08 As String
    Public Shared str_DBD_a08 As String
    Public Shared str_DBS_a09 As String
    Public Shared str_DBD_a09 As String
    Public Shared str_DBS_t01 As String
    Public Shared str_DBD_t01 As String
    Public Shared str_DBS_t02 As String
    Public Shared str_DBD_t02 As String
    Public Shared str_DBS_t03 As String
    Public Shared str_DBD_t03 As String
    Public Shared str_DBS_t04 As String
    Public Shared str_DBD_t04 As String
    Public Shared str_DBS_t041 As String
    Public Shared str_DBD_t041 As String
    Public Shared str_DBS_t05 As String
    Public Shared str_DBD_t05 As String
    Public Shared str_DBS_t06 As String
    Public Shared str_DBD_t06 As String
    Public Shared str_DBS_t07 As String
    Public Shared str_DBD_t07 As String
    Public Shared str_DBS_t08 As String
    Public Shared str_DBD_t08 As String
    Public Shared str_DBS_t09 As String
    Public Shared str_DBD_t09 As String
    Public Shared str_DBD_t10 As String
    Public Shared str_DBS_t10 As String
    Public Shared str_DBD_t11 As String
    Public Shared str_DBS_t11 As String
    Public Shared str_DBS_t12 As String
    Public Shared str_DBD_t12 As String
    Public Shared str_DBS_t13 As String
    Public Shared str_DBD_t13 As String
    Public Shared str_DBS_t21 As String
    Public Shared str_DBD_t21 As String
    Public Shared str_DBS_t31 As String
    Public Shared str_DBD_t31 As String
    Public Shared str_DBS_t32 As String
    Public Shared str_DBD_t32 As String
    Public Shared str_DBS_t33 As String
    Public Shared str_DBD_t33 As String
    Public Shared str_DBS_t77 As String
    Public Shared str_DBD_t77 As String
    Public Shared str_DBS_t88 As String
    Public Shared str_DBD_t88 As String
    Public Shared str_DBS_t92 As String
    Public Shared str_DBD_t92 As String
    Public Shared str_DBS_t99 As String
    Public Shared str_DBD_t99 As String
    ''' <summary>
    ''' These strings start as Nothing.
    ''' </summary>
    Public Shared str_DBA2 As String
    Public Shared str_UString As String
    Public Shared str_UString1 As String
    '##
    Public Shared int_AnzPara As Integer
    Public Shared str_Para_DA As String()
    Public Shared int_Para_DA As Integer()
    Public Shared int_Para_DB As Integer
    Public Shared int_ID As Integer
    Public Shared str_EFeld As String()
    Public Shared str_Konf As String
    '## Konfessionen
    Public Shared str_GDat_Art As String
    Public Shared str_SDat_Art As String
    Public Shared str_TDat_Art As String
    Public Shared str_FDat_Art As String
    Public Shared str_EDat1_Art As String
    Public Shared str_EDat2_Art As String
    Public Shared str_EDat3_Art As String
    Public Shared str_BDat_Art As String
    ''' <summary>
    ''' These counts start at 0.
    ''' </summary>
    Public Shared int_AnzKonf As Integer
    Public Shared int_AnzNam1 As Integer
    Public Shared int_AnzNam2 As Integer
    Public Shared int_AnzTod As Integer
    Public Shared int_AnzBeruf As Integer
    ''' <summary>
    ''' These arrays start as Nothing.
    ''' </summary>
    Public Shared str_Para_Konf_Bez As String()
    Public Shared str_Para_Konf_Text As String()
    Public Shared int_Para_Konf As Integer()
    Public Shared str_Para_Nam1_Text As String()
    Public Shared str_Para_Nam2_Text As String()
    Public Shared str_Para_Tod_Text As String()
    Public Shared int_Para_Tod_Anz As Integer()
    Public Shared str_Para_Beruf_Text As String()
    Public Shared int_Para_Anzahl As Integer()
    Public Shared int_Para_Anzahl_Tod As Integer()
    Public Shared int_Para_Vorname_Anz As Integer()
    ''' <summary>
    ''' int_Anz_Name is two-dimensional and Nothing until ReDim, with the same ReDim Preserve limit
    ''' as the Gen_ arrays.
    ''' </summary>
    Public Shared int_Anz_Name As Integer(,)
    Public Shared str_Name As String()
    Public Shared int_Para_Konf_DB As Integer
    Public Shared int_Para_Nam1_Nr As Integer()
    Public Shared int_Para_Nam2_Nr As Integer()
    Public Shared int_Para_Tod_Nr As Integer()
    Public Shared int_Para_Ort_Nr As Integer()
    '## Orte
    Public Shared int_AnzOrte As Integer
    Public Shared str_Para_Ort1_Bez As String()
    Public Shared str_Para_Ort2_Bez As String()
    Public Shared str_Para_Ort3_Bez As String()
    Public Shared str_Para_Ort_Anz0 As String()
    Public Shared str_Para_Ort_Anz1 As String()
    Public Shared str_Para_Ort_Anz2 As String()
    Public Shared str_Para_Ort_Anz3 As String()
    Public Shared str_Para_Ort_Anz4 As String()
    Public Shared str_Para_Ort_Anz5 As String()
    ''' <summary>
    ''' str_Para_Ort_Anz7 is declared before str_Para_Ort_Anz6. Declaration order has no effect on
    ''' field access.
    ''' </summary>
    Public Shared str_Para_Ort_Anz7 As String()
    Public Shared str_Para_Ort_Anz6 As String()
    ''' <summary>
    ''' This starts at 0.
    ''' </summary>
    Public Shared int_Para_Orte_DB As Integer

    ''' <summary>
    ''' Despite the int_ prefix these four are Double. The prefix does not give the type here, as
    ''' also with p_int_ID, p_int_Vater, p_int_Ehe and int_Zeig_Pers.
    ''' </summary>
    Public Shared int_Merk_Vater_Update As Double
    Public Shared int_Vater_Alt As Double
    Public Shared int_Mutter_Alt As Double
    Public Shared int_Merk_Mutter_Update As Double
    '## Events
    Public Shared int_a04_PID As Integer()
    Public Shared int_a04_Event As Integer()
    Public Shared str_t08_Datum As String()
    Public Shared str_Sel_Event As String
    Public Shared int_iTyp As Integer
    '## Bilder
    Public Shared int_PicZaehl As Integer
    Public Shared int_AnzQ1 As Integer
    Public Shared int_AnzQ2 As Integer
    Public Shared int_AnzQ3 As Integer
    Public Shared int_AnzPic As Integer
    ''' <summary>
    ''' These picture arrays start as Nothing.
    ''' </summary>
    Public Shared str_PicBez As String()
    Public Shared str_PicName As String()
    Public Shared int_PicOK As Integer()
    Public Shared int_PicDir As Integer
    Public Shared int_Pic_OK As Integer
    Public Shared int_Pic_DB As Integer
    '## Quellen
    Public Shared str_Q1 As String()
    Public Shared str_Q1K As String()
    Public Shared str_Q2 As String()
    Public Shared str_Q3 As String()
    '##
    Public Shared int_Sel_Q1 As Integer
    Public Shared int_Sel_Q2 As Integer
    Public Shared int_Sel_Q3 As Integer
    '##
    Public Shared int_EVI As Integer()
    Public Shared int_EV As Integer()
    Public Shared str_EV As String()
    Public Shared str_ED As String()
    '##
    Public Shared int_Q2_Typ As Integer()
    Public Shared int_Q1_Pos As Integer()
    Public Shared int_Q2_Pos As Integer()
    Public Shared int_Q3_Ort As Integer()
    Public Shared int_Q3_Pos As Integer()
    '##
    Public Shared lg_ID As Double()
    ''' <summary>
    ''' These strings start as Nothing.
    ''' </summary>
    Public Shared str_Q1_Bez As String
    Public Shared str_Q1_Kurz As String
    Public Shared str_Q3_Detail As String
    Public Shared str_Q3_Bem As String
    Public Shared str_Q2_Ort As String
    Public Shared str_Q2_Bem As String
    Public Shared str_Quelltext As String
    Public Shared str_Sel_Kurz As String
    Public Shared str_Sel_Ort As String
    Public Shared str_Sel_Detail As String
    ''' <summary>
    ''' These selection values start at 0.
    ''' </summary>
    Public Shared iQ_Event As Integer
    Public Shared int_Sel_Typ As Integer
    Public Shared int_Sel_t31 As Integer
    Public Shared int_Sel_t32 As Integer
    Public Shared int_Sel_t33 As Integer
    Public Shared int_Sel_t34 As Integer
    Public Shared str_Sel31_Bez
    Public Shared str_Sel32_Bez
    Public Shared str_Sel33_Bez
    ''' <summary>
    ''' These start at 0.
    ''' </summary>
    Public Shared p_int_Q1 As Integer
    Public Shared p_int_Q2 As Integer
    Public Shared p_int_Q3 As Integer
    Public Shared p_int_Event As Integer
    Public Shared p_int_Ort As Integer
    Public Shared p_int_KB As Integer
    ''' <summary>
    ''' These strings start as Nothing.
    ''' </summary>
    Public Shared p_str_Q1H As String
    Public Shared p_str_Q2H As String
    Public Shared p_str_Q3H As String
    Public Shared p_str_Q4H As String
    Public Shared p_str_Q5H As String
    Public Shared p_str_Q6H As String
    Public Shared p_str_DatQ As String
    Public Shared p_str_QuellText As String
    Public Shared p_str_Detail As String
    Public Shared p_str_Bem As String
    ''' <summary>
    ''' These start at 0, and dbl_t13_ID is a Double at 0. Each is a single value, unlike
    ''' t13_Tab_ID, which is an array of 13.
    ''' </summary>
    Public Shared int_t13_Event As Integer
    Public Shared int_t13_Kb As Integer
    Public Shared int_t13_Ort As Integer
    Public Shared str_Q_Bemerk As String
    Public Shared str_Q_Datum As String
    Public Shared dbl_t13_ID As Double
    ''' <summary>
    ''' These strings start as Nothing.
    ''' </summary>
    Public Shared str_QX1 As String
    Public Shared str_QX2 As String
    Public Shared str_QX3 As String
    Public Shared str_QX4 As String
    Public Shared str_QXNeu As String
    '##
    Public Shared p_int_ID As Double
    ''' <summary>
    ''' The p_str_ fields hold text and start as Nothing. Each date appears both as TT, MM and JJ
    ''' parts and, for some events, as a combined string, and nothing here keeps the parts and the
    ''' combined value in step.
    ''' </summary>
    Public Shared p_str_Name As String
    Public Shared p_str_GebName As String
    Public Shared p_str_NameZ As String
    Public Shared p_str_Vorname As String
    Public Shared p_str_Rufname As String
    Public Shared p_str_SpitzN As String
    Public Shared p_str_Geschl As String
    Public Shared p_str_Titel As String
    Public Shared p_int_Vater As Double
    Public Shared p_int_Mutter As Double
    Public Shared p_str_GDat_TT As String
    Public Shared p_str_GDat_MM As String
    Public Shared p_str_GDat_JJ As String
    Public Shared p_str_GDat As String
    Public Shared p_int_GArt As Integer
    Public Shared p_str_GOrt As String
    Public Shared p_str_GUrk As String
    Public Shared p_str_GUrk2 As String
    Public Shared p_str_SDat_TT As String
    Public Shared p_str_SDat_MM As String
    Public Shared p_str_SDat_JJ As String
    Public Shared p_int_SArt As Integer
    Public Shared p_str_SDat As String
    Public Shared p_str_SOrt As String
    Public Shared p_str_SUrk As String
    Public Shared p_str_SUrk2 As String
    Public Shared p_str_Memo As String
    ''' <summary>
    ''' These two are Integer while p_int_Vater and p_int_Mutter are Double. Converting with CInt
    ''' rounds halves to even (2.5 becomes 2) and overflows above 2,147,483,647, so moving a value
    ''' between the two kinds is not lossless in every case.
    ''' </summary>
    Public Shared p_int_Vater_Save As Integer
    Public Shared p_int_Mutter_Save As Integer
    Public Shared p_str_Konf As String
    Public Shared p_str_TDat_TT As String
    Public Shared p_str_TDat_MM As String
    Public Shared p_str_TDat_JJ As String
    Public Shared p_int_TDat_Art As Integer
    Public Shared p_str_TOrt As String
    Public Shared p_str_TUrk As String
    Public Shared p_str_TPriester As String
    Public Shared p_str_TKirche As String
    Public Shared p_str_FDat_TT As String
    Public Shared p_str_FDat_MM As String
    Public Shared p_str_FDat_JJ As String
    Public Shared p_int_FDat_Art As Integer
    Public Shared p_str_FOrt As String
    Public Shared p_str_FKirche As String
    Public Shared p_str_FPriester As String
    Public Shared p_str_FUrk As String
    Public Shared p_str_TBemerk As String
    Public Shared p_str_BDat_JJ As String
    Public Shared p_str_BDat_MM As String
    Public Shared p_str_BDat_TT As String
    Public Shared p_int_BDat_Art As Integer
    Public Shared p_str_Grablage As String
    Public Shared p_str_BUrk1 As String
    Public Shared p_str_BUrk2 As String
    Public Shared p_str_TodUrsache As String
    Public Shared p_str_Friedhof As String
    Public Shared p_str_BPriester As String
    Public Shared p_str_BArt As String
    Public Shared p_str_BOrt As String
    Public Shared p_str_BBemerk As String
    Public Shared p_str_EDat1_TT As String
    Public Shared p_str_EDat1_MM As String
    Public Shared p_str_EDat1_JJ As String
    Public Shared p_int_EDat1_Art As Integer
    Public Shared p_str_EDat2_TT As String
    Public Shared p_str_EDat2_MM As String
    ''' <summary>
    ''' This is spelled Edat2 while its neighbours use EDat2. Names are case-insensitive, so
    ''' p_str_EDat2_JJ means this same field.
    ''' </summary>
    Public Shared p_str_Edat2_JJ As String
    Public Shared p_int_EDat2_Art As Integer
    Public Shared p_str_EDat3_TT As String
    Public Shared p_str_EDat3_MM As String
    Public Shared p_str_EDat3_JJ As String
    Public Shared p_int_EDat3_Art As Integer
    Public Shared p_str_EOrt1 As String
    Public Shared p_str_EOrt2 As String
    Public Shared p_str_EBeamter As String
    Public Shared p_str_EPriester As String
    Public Shared p_str_EUrk1 As String
    Public Shared p_str_EUrk2 As String
    Public Shared p_str_EUrk3 As String
    Public Shared p_str_EKirche As String
    Public Shared p_str_E_Bemerk As String
    Public Shared p_str_Komm_Name As String
    Public Shared p_str_Komm_GebName As String
    Public Shared p_str_Komm_Vorname As String
    Public Shared p_str_Komm_Rufname As String
    Public Shared p_str_Komm_NameZ As String
    Public Shared p_str_Komm_SpitzN As String
    Public Shared p_str_Komm_GDat As String
    Public Shared p_str_Komm_GOrt As String
    Public Shared p_str_Komm_Geb1 As String
    Public Shared p_str_Komm_Geb2 As String
    Public Shared p_str_Komm_SDat As String
    Public Shared p_str_Komm_SOrt As String
    Public Shared p_str_Komm_Sterb1 As String
    Public Shared p_str_Komm_Sterb2 As String
    Public Shared p_str_Komm_Titel As String
    Public Shared p_str_Komm_TDat As String
    Public Shared p_str_Komm_TOrt As String
    Public Shared p_str_Komm_TKirch As String
    Public Shared p_str_Komm_TKonf As String
    Public Shared p_str_Komm_TPriester As String
    Public Shared p_str_Komm_TUrk As String
    Public Shared p_str_Komm_FDat As String
    Public Shared p_str_Komm_FOrt As String
    Public Shared p_str_Komm_FKirche As String
    Public Shared p_str_Komm_FPriester As String
    Public Shared p_str_Komm_FUrk As String
    Public Shared p_str_Komm_BDat As String
    Public Shared p_str_Komm_BOrt As String
    Public Shared p_str_Komm_BArt As String
    Public Shared p_str_Komm_BPriester As String
    Public Shared p_str_Komm_Friedhof As String
    Public Shared p_str_Komm_Grablage As String
    Public Shared p_str_Komm_TodUrsache As String
    Public Shared p_str_Komm_BUrk1 As String
    Public Shared p_str_Komm_BUrk2 As String
    ''' <summary>
    ''' This is an Integer at 0. The address strings after it start as Nothing.
    ''' </summary>
    Public Shared p_int_Adr_Lfd As Integer
    Public Shared p_str_Adr_Land As String
    Public Shared p_str_Adr_Ort As String
    Public Shared p_str_Adr_ZIP As String
    Public Shared p_str_Adr_Strasse As String
    Public Shared p_str_Adr_Tel1 As String
    Public Shared p_str_Adr_Tel2 As String
    Public Shared p_str_Adr_Fax As String
    Public Shared p_str_Adr_Mail As String
    Public Shared p_str_Adr_www As String
    ''' <summary>
    ''' The DatV and DatB values exist both as whole strings and as TT, MM and JJ parts. Each is a
    ''' separate field.
    ''' </summary>
    Public Shared p_str_Adr_DatV As String
    Public Shared p_str_Adr_DatV_TT As String
    Public Shared p_str_Adr_DatV_MM As String
    Public Shared p_str_Adr_DatV_JJ As String
    Public Shared p_str_Adr_DatB As String
    Public Shared p_str_Adr_DatB_TT As String
    Public Shared p_str_Adr_DatB_MM As String
    Public Shared p_str_Adr_DatB_JJ As String
    ''' <summary>
    ''' This is an Integer at 0. The job strings after it start as Nothing.
    ''' </summary>
    Public Shared p_int_Ber_Lfd As Integer
    Public Shared p_str_Beruf As String
    Public Shared p_str_Ber_DatV As String
    Public Shared p_str_Ber_DatV_TT As String
    Public Shared p_str_Ber_DatV_MM As String
    Public Shared p_str_Ber_DatV_JJ As String
    Public Shared p_str_Ber_DatB As String
    Public Shared p_str_Ber_DatB_TT As String
    Public Shared p_str_Ber_DatB_MM As String
    Public Shared p_str_Ber_DatB_JJ As String
    Public Shared p_str_Komm_EDat1 As String
    Public Shared p_str_Komm_EDat2 As String
    Public Shared p_str_Komm_EDat3 As String
    Public Shared p_str_Komm_EOrt1 As String
    Public Shared p_str_Komm_EOrt2 As String
    Public Shared p_str_Komm_ETZ1 As String
    Public Shared p_str_Komm_ETZ2 As String
    Public Shared p_str_Komm_EBeamt As String
    Public Shared p_str_Komm_EPriester As String
    Public Shared p_str_Komm_EKirche As String
    Public Shared p_str_Komm_EUrk1 As String
    Public Shared p_str_Komm_EUrk2 As String
    Public Shared p_str_Komm_EUrk3 As String
    ''' <summary>
    ''' These nine IDs are Double. Whole numbers stay exact up to 2^53, which is far above the
    ''' Integer range.
    ''' </summary>
    Public Shared p_int_Ehe As Double
    Public Shared p_int_Ehe41 As Double
    Public Shared p_int_Ges As Double
    Public Shared p_int_Kind As Double
    Public Shared p_int_Pate As Double
    Public Shared p_int_Pate1 As Double
    Public Shared p_int_Zeuge As Double
    Public Shared p_int_Zeuge1 As Double
    Public Shared p_int_Zeuge2 As Double

    ''' <summary>
    ''' The v_ and m_ sets have the same field layout. Each ID is Double while the dates are stored
    ''' as separate strings.
    ''' </summary>
    Public Shared v_lng_ID As Double
    Public Shared v_str_Name As String
    Public Shared v_str_GebName As String
    Public Shared v_str_Vorname As String
    Public Shared v_str_GDat_TT As String
    Public Shared v_str_GDat_MM As String
    Public Shared v_str_GDat_JJ As String
    Public Shared v_str_GOrt As String
    Public Shared v_str_SDat_TT As String
    Public Shared v_str_SDat_MM As String
    Public Shared v_str_SDat_JJ As String
    Public Shared v_str_SOrt As String
    Public Shared m_lng_ID As Double
    Public Shared m_str_Name As String
    Public Shared m_str_GebName As String
    Public Shared m_str_Vorname As String
    Public Shared m_str_GDat_TT As String
    Public Shared m_str_GDat_MM As String
    Public Shared m_str_GDat_JJ As String
    Public Shared m_str_GOrt As String
    Public Shared m_str_SDat_TT As String
    Public Shared m_str_SDat_MM As String
    Public Shared m_str_SDat_JJ As String
    Public Shared m_str_SOrt As String
    '##
    Public Shared te_lng_ID As Double()
    Public Shared te_str_Name As String()
    Public Shared te_str_GebName As String()
    Public Shared te_str_Vorname As String()
    Public Shared te_str_GDat_TT As String()
    Public Shared te_str_GDat_MM As String()
    Public Shared te_str_GDat_JJ As String()
    Public Shared te_str_GOrt As String()
    Public Shared te_str_SDat_TT As String()
    Public Shared te_str_SDat_MM As String()
    Public Shared te_str_SDat_JJ As String()
    Public Shared te_str_SOrt As String()
    Public Shared te_str_Geschl As String()
    '##
    Public Shared ta_lng_ID As Double()
    Public Shared ta_int_LFD As Integer()
    Public Shared ta_dt_DatVon As String()
    Public Shared ta_dt_DatBis As String()
    Public Shared ta_str_PLZ As String()
    Public Shared ta_str_Ort As String()
    Public Shared ta_str_Land As String()
    Public Shared ta_str_Strasse As String()
    Public Shared ta_str_Tel1 As String()
    Public Shared ta_str_Tel2 As String()
    Public Shared ta_str_Fax As String()
    Public Shared ta_str_Mail As String()
    Public Shared ta_str_www As String()
    ''' <summary>
    ''' The tb_ arrays start as Nothing.
    ''' </summary>
    Public Shared tb_lng_ID As Double()
    Public Shared tb_int_LFD As Integer()
    Public Shared tb_dt_DatVon As String()
    Public Shared tb_dt_DatBis As String()
    Public Shared tb_str_Beruf As String()
    ''' <summary>
    ''' The tg_, tk_, tp_, tp1_, tz_, tz1_ and tz2_ groups repeat one field layout. tg_ and tk_ add
    ''' IDV and IDM as Double arrays.
    ''' </summary>
    Public Shared tg_lng_ID As Double()
    Public Shared tg_str_Name As String()
    Public Shared tg_str_GebName As String()
    Public Shared tg_str_Vorname As String()
    Public Shared tg_str_GDat_TT As String()
    Public Shared tg_str_GDat_MM As String()
    Public Shared tg_str_GDat_JJ As String()
    Public Shared tg_str_GOrt As String()
    Public Shared tg_str_SDat_TT As String()
    Public Shared tg_str_SDat_MM As String()
    Public Shared tg_str_SDat_JJ As String()
    Public Shared tg_str_SOrt As String()
    Public Shared tg_str_Geschl As String()
    Public Shared tg_lng_IDV As Double()
    Public Shared tg_lng_IDM As Double()
    Public Shared tk_lng_ID As Double()
    Public Shared tk_str_Name As String()
    Public Shared tk_str_GebName As String()
    Public Shared tk_str_Vorname As String()
    Public Shared tk_str_GDat_TT As String()
    Public Shared tk_str_GDat_MM As String()
    Public Shared tk_str_GDat_JJ As String()
    Public Shared tk_str_GOrt As String()
    Public Shared tk_str_SDat_TT As String()
    Public Shared tk_str_SDat_MM As String()
    Public Shared tk_str_SDat_JJ As String()
    Public Shared tk_str_SOrt As String()
    Public Shared tk_str_Geschl As String()
    Public Shared tk_lng_IDV As Double()
    Public Shared tk_lng_IDM As Double()
    Public Shared tp_lng_ID As Double()
    Public Shared tp_str_Name As String()
    Public Shared tp_str_GebName As String()
    Public Shared tp_str_Vorname As String()
    Public Shared tp_str_GDat_TT As String()
    Public Shared tp_str_GDat_MM As String()
    Public Shared tp_str_GDat_JJ As String()
    Public Shared tp_str_GOrt As String()
    Public Shared tp_str_SDat_TT As String()
    Public Shared tp_str_SDat_MM As String()
    Public Shared tp_str_SDat_JJ As String()
    Public Shared tp_str_SOrt As String()
    Public Shared tp_str_Geschl As String()
    Public Shared tp1_lng_ID As Double()
    Public Shared tp1_str_Name As String()
    Public Shared tp1_str_GebName As String()
    Public Shared tp1_str_Vorname As String()
    Public Shared tp1_str_GDat_TT As String()
    Public Shared tp1_str_GDat_MM As String()
    Public Shared tp1_str_GDat_JJ As String()
    Public Shared tp1_str_GOrt As String()
    Public Shared tp1_str_SDat_TT As String()
    Public Shared tp1_str_SDat_MM As String()
    Public Shared tp1_str_SDat_JJ As String()
    Public Shared tp1_str_SOrt As String()
    Public Shared tp1_str_Geschl As String()
    Public Shared tz_lng_ID As Double()
    Public Shared tz_str_Name As String()
    Public Shared tz_str_GebName As String()
    Public Shared tz_str_Vorname As String()
    Public Shared tz_str_GDat_TT As String()
    Public Shared tz_str_GDat_MM As String()
    Public Shared tz_str_GDat_JJ As String()
    Public Shared tz_str_GOrt As String()
    Public Shared tz_str_SDat_TT As String()
    Public Shared tz_str_SDat_MM As String()
    Public Shared tz_str_SDat_JJ As String()
    Public Shared tz_str_SOrt As String()
    Public Shared tz_str_Geschl As String()
    Public Shared tz1_lng_ID As Double()
    Public Shared tz1_str_Name As String()
    Public Shared tz1_str_GebName As String()
    Public Shared tz1_str_Vorname As String()
    Public Shared tz1_str_GDat_TT As String()
    Public Shared tz1_str_GDat_MM As String()
    Public Shared tz1_str_GDat_JJ As String()
    Public Shared tz1_str_GOrt As String()
    Public Shared tz1_str_SDat_TT As String()
    Public Shared tz1_str_SDat_MM As String()
    Public Shared tz1_str_SDat_JJ As String()
    Public Shared tz1_str_SOrt As String()
    Public Shared tz1_str_Geschl As String()
    Public Shared tz2_lng_ID As Double()
    Public Shared tz2_str_Name As String()
    Public Shared tz2_str_GebName As String()
    Public Shared tz2_str_Vorname As String()
    Public Shared tz2_str_GDat_TT As String()
    Public Shared tz2_str_GDat_MM As String()
    Public Shared tz2_str_GDat_JJ As String()
    Public Shared tz2_str_GOrt As String()
    Public Shared tz2_str_SDat_TT As String()
    Public Shared tz2_str_SDat_MM As String()
    Public Shared tz2_str_SDat_JJ As String()
    Public Shared tz2_str_SOrt As String()
    Public Shared tz2_str_Geschl As String()

    '## für Korrektur
    Public Shared r_lng_ID As Double
    Public Shared r_str_Name As String
    Public Shared r_str_GebName As String
    Public Shared r_str_Vorname As String
    Public Shared r_str_GDat_TT As String
    Public Shared r_str_GDat_MM As String
    Public Shared r_str_GDat_JJ As String
    Public Shared r_str_GOrt As String
    Public Shared r_str_SDat_TT As String
    Public Shared r_str_SDat_MM As String
    Public Shared r_str_SDat_JJ As String
    Public Shared r_str_SOrt As String
    Public Shared r_str_Geschl As String
    Public Shared r_lng_IDV As Double
    Public Shared r_lng_IDM As Double
    Public Shared s_str_Geschl As String
    Public Shared s_int_Vater As Double
    Public Shared s_int_Mutter As Double
    Public Shared s_str_GDat_TT As String
    Public Shared s_str_GDat_MM As String
    Public Shared s_str_GDat_JJ As String
    Public Shared s_str_SDat_TT As String
    Public Shared s_str_SDat_MM As String
    Public Shared s_str_SDat_JJ As String
    Public Shared s_str_GDat As String
    Public Shared s_str_SDat As String

    '## Konsistenz GM
    Public Shared lng_Kon_GDat As Double
    Public Shared lng_Kon_TDat As Double
    Public Shared lng_Kon_SDat As Double
    Public Shared lng_Kon_EDat As Double
    Public Shared lng_Kon_V_GDat As Double
    Public Shared lng_Kon_V_SDat As Double
    Public Shared lng_Kon_M_GDat As Double
    Public Shared lng_Kon_M_SDat As Double
    Public Shared lng_Kon_D_Geb As Double
    Public Shared lng_Kon_D_Ehe As Double

    ''' <summary>
    ''' These arrays start as Nothing, and int_Anz_Ort starts at 0.
    ''' </summary>
    Public Shared str_Tab_Orte As String()
    Public Shared int_Tab_Orte As Integer()
    Public Shared int_Anz_Ort As Integer
    Public Shared int_Anz_Ort0 As Integer()
    Public Shared int_Anz_Ort1 As Integer()
    Public Shared int_Anz_Ort2 As Integer()
    Public Shared int_Anz_Ort3 As Integer()
    Public Shared int_Anz_Ort4 As Integer()
    Public Shared int_Anz_Ort5 As Integer()
    Public Shared int_Anz_Ort6 As Integer()
    Public Shared int_Anz_Ort7 As Integer()
    '##
    Public Shared int_His_Tab As Integer
    Public Shared int_His_Count As Integer
    ''' <summary>
    ''' The margins are Decimal while PageWidth is Integer, so mixing them needs explicit
    ''' conversion. Converting Decimal to Integer also rounds halves to even.
    ''' </summary>
    Public Shared LRand As Decimal
    ''' <summary>
    ''' All four margins start at 0. PageHeight is Decimal while PageWidth is Integer.
    ''' </summary>
    Public Shared RRand As Decimal
    Public Shared ROben As Decimal
    Public Shared RUnten As Decimal
    Public Shared PageWidth As Integer
    Public Shared PageHeight As Decimal
    ''' <summary>
    ''' These print counters start at 0.
    ''' </summary>
    Public Shared dgv_MaxZeilenIndex As Integer
    Public Shared dgv_MaxSpaltenIndex As Integer
    Public Shared ZellInhalt As String
    Public Shared PosX As Integer
    Public Shared PosY As Integer
    Public Shared PosX1 As Integer
    ''' <summary>
    ''' VB allows letters such as ö in names, so these two names must be typed with the umlaut.
    ''' </summary>
    Public Shared TextHöhe As Integer
    Public Shared HeaderHöhe As Integer
    ''' <summary>
    ''' Rectangle is a structure. Setting ZellBox.Width changes this field directly, but a copy
    ''' taken into a local variable changes only the copy.
    ''' </summary>
    Public Shared ZellBox As Rectangle = New Rectangle()
    ''' <summary>
    ''' This is a separate Rectangle starting at all zeros. Changing it does not affect ZellBox.
    ''' </summary>
    Public Shared ZellBoxZ As Rectangle = New Rectangle()
    ''' <summary>
    ''' One StringFormat is shared by all printing. Alignment or flags set for one cell carry over
    ''' to the next until reset.
    ''' </summary>
    Public Shared sf As StringFormat = New StringFormat()
    ''' <summary>
    ''' This list outlives each print job, so widths from an earlier run remain unless it is cleared
    ''' before filling.
    ''' </summary>
    Public Shared SpaltenBreiten As List(Of Integer) = New List(Of Integer)
    ''' <summary>
    ''' This is 5 at start.
    ''' </summary>
    Public Shared ZellPadding As Integer = 5
    ''' <summary>
    ''' These print indexes start at 0 and are shared, so a print run that stops early leaves them
    ''' at their last values.
    ''' </summary>
    Public Shared DruckSpalte As Integer
    Public Shared DruckZeile As Integer
    Public Shared DGVSpaltenIndex As Integer
    Public Shared DGVZeilenIndex As Integer
    Public Shared DGVDruckbreite As Integer
    ''' <summary>
    ''' Querformat starts True. The header and row colours are fixed at start-up but stay writable.
    ''' </summary>
    Public Shared Querformat As Boolean = True
    Public Shared HeaderColor As Color = Color.LightGray
    Public Shared RowColor As Color = Color.White
    Public Shared RowColorAlternate As Color = Color.LightYellow
    ''' <summary>
    ''' HZentrieren starts False, DruckeGitternetzlinien True and SpaltenAutoSize False.
    ''' </summary>
    Public Shared HZentrieren As Boolean = False
    Public Shared DruckeGitternetzlinien As Boolean = True
    Public Shared SpaltenAutoSize As Boolean = False
    '##
    Public Shared GM1_Nr As String
    Public Shared GM1_Name As String
    Public Shared GM1_Vorname As String
    Public Shared GM1_Titel As String
    Public Shared GM1_Vater As String
    Public Shared GM1_Mutter As String
    Public Shared GM1_Text As String
    Public Shared GM1_Geschlecht As String
    Public Shared GM1_GebTag As String
    Public Shared GM1_GebMonat As String
    Public Shared GM1_GebJahr As String
    Public Shared GM1_StTag As String
    Public Shared GM1_StMonat As String
    Public Shared GM1_StJahr As String
    Public Shared GM1_GebOrt As String
    Public Shared GM1_StOrt As String
    Public Shared GM1_Name2 As String
    Public Shared GM1_GebName As String
    Public Shared GM1_GNummer As String
    Public Shared GM1_SNummer As String
    Public Shared GM1_Konfess As String
    Public Shared GM1_TaufDat As String
    Public Shared GM1_TaufIn As String
    Public Shared GM1_TaufKirche As String
    Public Shared GM1_TaufReg As String
    Public Shared GM1_TaufRegIn As String
    Public Shared GM1_KonfDat As String
    Public Shared GM1_Konfin As String
    Public Shared GM1_KonReg As String
    Public Shared GM1_KonRegin As String
    Public Shared GM1_GebRegIn As String
    Public Shared GM1_GesRegIn As String
    Public Shared GM1_BeerdDat As String
    Public Shared GM1_BeerdIn As String
    Public Shared GM1_GrabNr As String
    Public Shared GM1_GrabIn As String
    Public Shared GM1_Todesursache As String
    Public Shared GM1_AnlDat As String
    Public Shared GM1_AenDat As String
    '##
    Public Shared GM2_ID As String
    Public Shared GM2_Pfad As String
    Public Shared GM2_Text As String
    '##
    Public Shared GM3_ID1 As String
    Public Shared GM3_ID2 As String
    Public Shared GM3_Pfad As String
    Public Shared GM3_Text As String
    '##
    Public Shared GM4_ID As String
    Public Shared GM4_Land As String
    Public Shared GM4_PLZ As String
    Public Shared GM4_Ort As String
    Public Shared GM4_Strasse As String
    Public Shared GM4_Tel1 As String
    Public Shared GM4_Tel2 As String
    Public Shared GM4_von As String
    Public Shared GM4_bis As String
    Public Shared GM4_Fax As String
    Public Shared GM4_Mail As String
    ''' <summary>
    ''' This is an Integer at 0, among String fields.
    ''' </summary>
    Public Shared GM5_TabIndex As Integer = 0
    '##
    Public Shared GM5_Art As String
    Public Shared GM5_ID As String
    Public Shared GM5_ID2 As String
    Public Shared GM5_Text As String
    '##
    Public Shared GM6_ID1 As String
    Public Shared GM6_ID2 As String
    Public Shared GM6_Text As String
    Public Shared GM6_KDat_TT As String
    Public Shared GM6_KDat_MM As String
    Public Shared GM6_KDat_JJ As String
    Public Shared GM6_K_Ort As String
    Public Shared GM6_K_Priester As String
    Public Shared GM6_SDat_TT As String
    Public Shared GM6_SDat_MM As String
    Public Shared GM6_SDat_JJ As String
    Public Shared GM6_S_Ort As String
    Public Shared GM6_S_Beamter As String
    Public Shared GM6_KEnde_TT As String
    Public Shared GM6_KEnde_MM As String
    Public Shared GM6_KEnde_JJ As String
    Public Shared GM6_SEnde_TT As String
    Public Shared GM6_SEnde_MM As String
    Public Shared GM6_SEnde_JJ As String
    Public Shared GM6_K_Urk As String
    Public Shared GM6_S_Urk As String
    Public Shared GM6_KEnde_Urk As String
    Public Shared GM6_SEnde_Urk As String
    Public Shared GM6_Kirche As String
    Public Shared GM6_VDat As String
    Public Shared GM6_VOrt As String
    ''' <summary>
    ''' This array starts as Nothing.
    ''' </summary>
    Public Shared GM_str_NR As String()
    '##
    Public Shared int_GM1 As Integer
    Public Shared int_GM2 As Integer
    Public Shared int_GM3 As Integer
    ''' <summary>
    ''' These strings start as Nothing.
    ''' </summary>
    Public Shared GM_str_1 As String
    Public Shared GM_Nr As String
    Public Shared str_LogFile As String
    '##
    Public Shared Gen_Merk_Zeile As Integer
    Public Shared iT As Integer
    ''' <summary>
    ''' New String(80) {} gives 81 elements, 0 to 80, all starting as Nothing.
    ''' </summary>
    Public Shared tx_Zeil1 As String() = New String(80) {}
    ''' <summary>
    ''' This has 81 entries, like tx_Zeil1, and each is separate.
    ''' </summary>
    Public Shared tx_Zeil2 As String() = New String(80) {}
    ''' <summary>
    ''' str_Sort_Folge starts as Nothing and int_Sort_Merk at 0.
    ''' </summary>
    Public Shared str_Sort_Folge As String
    Public Shared int_Sort_Merk As Integer

    ''' <summary>
    ''' Four arrays of 10 entries each, index 0 to 9. The Integer entries start at 0 and the String
    ''' entries at Nothing.
    ''' </summary>
    Public Shared str_Sort_tx As String() = New String(9) {}
    ''' <summary>
    ''' All four have 10 entries, so a loop from 0 to 9 stays in range for each.
    ''' </summary>
    Public Shared str_Sort_Feld As String() = New String(9) {}
    Public Shared int_Sort_ID As Integer() = New Integer(9) {}
    Public Shared int_Sort_Wert As Integer() = New Integer(9) {}
    '##
    Public Shared tx_Kopf01 As String
    Public Shared tx_Fuss01 As String
End Class
