' Lays out the source entry form GalvaTor_Quelle in a single pass. The routine first derives every
' size from the screen size in int_Screen_W and int_Screen_H. It then moves a position cursor
' (int_Pos_x, int_Pos_y) through each block of controls, setting location, size, colour and font
' as it goes. The blocks come in a fixed order: the entry row of three combo boxes and two
' buttons, three side-by-side columns of heading, list and new-entry group box, the type and event
' labels, the event lists, the detail fields and finally the bottom buttons. Most blocks reset the
' cursor to fixed numbers first; the event and detail blocks follow on from the rows before them.
' Several controls are left hidden here and stay invisible until Visible is set elsewhere.
Imports System.Drawing
Imports System.Math
Imports System.Windows.Forms
Imports GalvaTor.Cls_00_Def

''' <summary>
''' Layout routine for the source entry form. It has no state of its own and works only on
''' GalvaTor_Quelle and the shared values from Cls_00_Def.
''' </summary>
Public Class Cls_90_Mask_Quelle

    ''' <summary>
    ''' Sizes, colours, fonts and positions every control of GalvaTor_Quelle from the screen size.
    ''' Nothing is created here, so all the named controls must already exist. int_x, int_y,
    ''' int_Pos_x and int_Pos_y are not local, and this routine leaves them changed for later
    ''' callers.
    ''' </summary>
    Public Shared Sub Mask_Pos_Quelle()

        ' *************************************************************
        ' *** Fenstermasze aus Parametern ableiten - verhindert AV ***
        ' *************************************************************
        Dim int_P_Max_H As Integer = int_Screen_H - 550
        ' CInt rounds halves to the even integer, so an odd screen width such as 1365 gives 682,
        ' not 683.
        Dim int_P_Max_W As Integer = CInt(int_Screen_W / 2)

        ' Minimum size of the tab control tb_Quelle is 50 narrower and 80 lower than the window:
        ' 910 x 450 in the example.
        Dim int_tbP_H As Integer = int_P_Max_H - 80 'Hauptfenster
        Dim int_tbP_W As Integer = int_P_Max_W - 50 'Hauptfenster
        Dim int_lbl_Kurz1 As Integer = int_tbP_W - 20   'Lnge einzeilige Textboxen

        Dim int_TabContnr_H As Integer = CInt(int_P_Max_H / 4 - 50) 'H"he des jeweils untersten Containers
        Dim int_HeadHeight As Integer = 20

        Dim int_lbl_w1 As Integer = 90
        Dim int_gbx_w1 As Integer = 150
        Dim int_gbx_h1 As Integer = 50

        ' Each of the three list columns is a quarter of the window wide and the gap between
        ' columns is a fifth of that, 240 and 48 for a 960 wide window. Three columns and two gaps
        ' then take 816 pixels, so with the left margin the last column still ends inside the
        ' window.
        Dim int_W_TCtrl As Integer = CInt(int_P_Max_W / 4)  'Breite des Tabcontrol
        Dim int_Col_Wid As Integer = CInt(int_W_TCtrl / 5)  'Trennbreite zwischen Listen       
        ' The list height is half of the tab height less 180, so (450 - 180) / 2 = 135 in the
        ' example. The grid, the lists, the event lists and the three new-entry group boxes all
        ' use this height, so changing it moves every block placed below a list.
        Dim int_E31_H As Integer = int_tbP_H - 180  'H"he Textbox Eltern
        'Eltern-HO-Tabelle und Liste eine Zeile tiefer um Neu-Bereich Platz zu schaffen    
        Dim int_lbx_E_H As Integer = CInt(int_E31_H / 2)    'H"he der Eltern-Listboxen incl. Head


        ' *************************************************************
        ' *** Allg. System-Variable  ***
        ' *************************************************************
        'Zeile 1 enthlt 3 Quelle-Felder, 1 Label und 1 Button
        int_y = 10
        ' int_x and int_y are set to 10 here and not changed again in this routine; only their
        ' copies in int_Pos_x and int_Pos_y move on.
        int_x = 10
        int_Pos_x = int_x
        int_Pos_y = int_y

        '*** MDI-Quelle ***
        'Der VB-Designer vorbelegt MDI mit Default-Gre 300 * 300
        'Die Gre wird spter im Programm auf die Hauptmaske angepat.
        GalvaTor_Quelle.Width = int_P_Max_W
        ' The designer size is replaced by the computed one, and the form is placed at the cursor
        ' start (10, 10).
        GalvaTor_Quelle.Height = int_P_Max_H
        GalvaTor_Quelle.BackColor = col_Ant
        GalvaTor_Quelle.Location = New Point(int_Pos_x, int_Pos_y)

        With GalvaTor_Quelle

            'Tabellenname aufnehmen
            int_Pos_x = int_Pos_x + 5
            ' The cursor steps 5 pixels right and down, so the tab control sits at (15, 15).
            int_Pos_y = int_Pos_y + 5
            .tb_Quelle.Location = New Point(int_Pos_x, int_Pos_y)
            .tb_Quelle.BackColor = col_txt
            .tb_Quelle.Font = font_Foretext
            ' MinimumSize is set before Size, so if int_txt1_Width or int_txt2_Height from
            ' Cls_00_Def is smaller, Windows Forms raises the size to the minimum and the tab
            ' control is never smaller than int_tbP_W by int_tbP_H.
            .tb_Quelle.MinimumSize() = New Size(int_tbP_W, int_tbP_H)
            .tb_Quelle.Size() = New Size(int_txt1_Width, int_txt2_Height)

            .tb_Quelle.Visible = True


            '*** Formular Primr-Quelle ***
            int_Pos_x = 10
            int_Pos_y = int_Pos_y + int_HeadHeight
            'Feldnamensbeschriftungen
            'Spalte1 erhlt Feldbeschriftungslabel
            int_Pos_x = 5
            ' The entry row takes the fixed position (5, 20), whatever the cursor held before.
            int_Pos_y = 20
            .lbl_t31_Bez.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_t31_Bez.BackColor = col_lbl
            .lbl_t31_Bez.BorderStyle = BorderStyle.FixedSingle
            .lbl_t31_Bez.Font = font_Label
            .lbl_t31_Bez.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t31_Bez.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t31_Bez.TextAlign() = ContentAlignment.MiddleLeft
            'Feldinhalte in Spalte 2 bis 4
            int_Pos_x = int_Pos_x + int_lbl_w1
            .cbx_t31_Bez.Location = New Point(int_Pos_x, int_Pos_y)
            .cbx_t31_Bez.Font = font_Foretext
            .cbx_t31_Bez.MinimumSize() = New Size(int_gbx_w1, int_gbx_Height)
            .cbx_t31_Bez.Size() = New Size(int_gbx_w1, int_gbx_Height)
            ' With AutoCompleteSource set to ListItems, suggestions come from the combo box's own
            ' items, and the collection scA_Q1 assigned here is not consulted. Sorted keeps those
            ' items in alphabetical order.
            .cbx_t31_Bez.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
            .cbx_t31_Bez.AutoCompleteCustomSource = (scA_Q1)
            .cbx_t31_Bez.AutoCompleteSource = AutoCompleteSource.ListItems
            .cbx_t31_Bez.Sorted = True
            'Textbeschriftung und Inhalt 2. Feld
            int_Pos_x = int_Pos_x + int_gbx_w1 + 15
            .lbl_t32_Bez.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_t32_Bez.BackColor = col_lbl
            .lbl_t32_Bez.BorderStyle = BorderStyle.FixedSingle
            .lbl_t32_Bez.Font = font_Label
            .lbl_t32_Bez.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t32_Bez.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t32_Bez.TextAlign() = ContentAlignment.MiddleLeft
            int_Pos_x = int_Pos_x + int_lbl_w1
            .cbx_t32_Ort.Location = New Point(int_Pos_x, int_Pos_y)
            .cbx_t32_Ort.Font = font_Foretext
            ' The second and third combo boxes are 20 pixels lower than the first.
            .cbx_t32_Ort.MinimumSize() = New Size(int_gbx_w1, int_gbx_Height - 20)
            .cbx_t32_Ort.Size() = New Size(int_gbx_w1, int_gbx_Height - 20)
            .cbx_t32_Ort.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
            ' As with the first combo box, suggestions come from the item list and not from
            ' scA_Q2.
            .cbx_t32_Ort.AutoCompleteSource = AutoCompleteSource.ListItems
            .cbx_t32_Ort.AutoCompleteCustomSource = (scA_Q2)
            'Textbeschriftung und Inhalt 3. Feld
            int_Pos_x = int_Pos_x + int_gbx_w1 + 15
            .lbl_t33_Detail.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_t33_Detail.BackColor = col_lbl
            .lbl_t33_Detail.BorderStyle = BorderStyle.FixedSingle
            .lbl_t33_Detail.Font = font_Label
            .lbl_t33_Detail.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t33_Detail.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t33_Detail.TextAlign() = ContentAlignment.MiddleLeft
            int_Pos_x = int_Pos_x + int_lbl_w1
            .cbx_t33_Detail.Location = New Point(int_Pos_x, int_Pos_y)
            .cbx_t33_Detail.Font = font_Foretext
            .cbx_t33_Detail.MinimumSize() = New Size(int_gbx_w1, int_gbx_Height - 20)
            .cbx_t33_Detail.Size() = New Size(int_gbx_w1, int_gbx_Height - 20)
            .cbx_t33_Detail.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
            ' Only this combo box takes its suggestions from its custom collection scA_Q3,
            ' independent of its item list.
            .cbx_t33_Detail.AutoCompleteSource = AutoCompleteSource.CustomSource
            .cbx_t33_Detail.AutoCompleteCustomSource = (scA_Q3)
            'Button "Go" neben Erfassung Reihe 1
            int_Pos_x = int_Pos_x + int_gbx_w1 + 20
            ' Go starts 20 pixels after the last combo box, at x 775. Its width is two label
            ' heights plus 10 and its height one label height plus 10: with a 20 pixel label
            ' height that is 50 x 30, and End then follows 25 pixels later at x 850.
            Dim int_bt_Width As Integer = 2 * int_lbl_Height + 10
            .bt_QGo.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_QGo.Size() = New Size(int_bt_Width, int_lbl_Height + 10)
            .bt_QGo.MinimumSize() = New Size(int_bt_Width, int_lbl_Height + 10)
            .bt_QGo.BackColor = col_btn_OK
            .bt_QGo.TextAlign() = ContentAlignment.MiddleLeft
            ' Go and End get their place and size here but start hidden.
            .bt_QGo.Visible = False
            'Button "End" neben Erfassung Reihe 1
            'int_bt_Width bereits ermittelt
            int_Pos_x = int_Pos_x + int_bt_Width + 25
            .bt_QEnd.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_QEnd.Size() = New Size(int_bt_Width, int_lbl_Height + 10)
            .bt_QEnd.MinimumSize() = New Size(int_bt_Width, int_lbl_Height + 10)
            .bt_QEnd.BackColor = col_btn_NO
            .bt_QEnd.TextAlign() = ContentAlignment.MiddleLeft
            .bt_QEnd.Visible = False

            'HO-Eltern verorten
            int_Pos_x = 5
            ' Column 1 (heading, grid dgv_Q1, new-entry group box) restarts at (5, 10). The
            ' heading is one label high, so the grid starts at y 10 + int_lbl_Height, which is 30
            ' for a 20 pixel label height.
            int_Pos_y = 10
            'Textbeschriftung HOEltern 1234
            .lbl_t31_Head.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_t31_Head.BackColor = col_lbl
            .lbl_t31_Head.BorderStyle = BorderStyle.FixedSingle
            .lbl_t31_Head.Font = font_Label
            .lbl_t31_Head.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t31_Head.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t31_Head.TextAlign() = ContentAlignment.MiddleLeft
            int_Pos_y = int_Pos_y + int_lbl_Height
            'Textfelder HO-Eltern 1234
            .dgv_Q1.Location = New Point(int_Pos_x, int_Pos_y)
            .dgv_Q1.Font = font_Foretext
            .dgv_Q1.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .dgv_Q1.Size() = New Size(int_W_TCtrl, int_lbx_E_H)
            .dgv_Q1.Visible = True
            .dgv_Q1.AllowUserToAddRows = False
            .dgv_Q1.BackColor = Color.AntiqueWhite
            .dgv_Q1.BorderStyle = BorderStyle.FixedSingle
            ' These are the colours for rows created from the template; their selection colours
            ' are the same beige and black set just below for ordinary rows.
            .dgv_Q1.RowTemplate.DefaultCellStyle.SelectionForeColor = Color.Black
            .dgv_Q1.RowTemplate.DefaultCellStyle.SelectionBackColor = Color.Beige
            .dgv_Q1.RowsDefaultCellStyle.BackColor = Color.Beige
            .dgv_Q1.RowsDefaultCellStyle.ForeColor = Color.Black

            ' The first two columns take 65 % and 25 % of the grid width, 156 and 60 pixels for a
            ' 240 wide grid, which leaves 24 pixels unassigned. The grid must already hold at
            ' least two columns at this point, or the column index throws.
            .dgv_Q1.Columns(0).Width = CInt(int_W_TCtrl / 100 * 65)
            .dgv_Q1.Columns(1).Width = CInt(int_W_TCtrl / 100 * 25)

            'Neubereich Quelle 1  
            int_Pos_y = int_Pos_y + (int_HeadHeight + int_lbx_E_H)

            ' The group box starts one heading height plus one list height below the grid's top:
            ' 30 + 20 + 135 = 185 for a 20 pixel label height. It has the same width and height as
            ' the grid.
            .gbx_QNeu1.Location = New Point(int_Pos_x, int_Pos_y)
            .gbx_QNeu1.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .gbx_QNeu1.Size() = New Size(int_W_TCtrl, int_lbx_E_H)
            .gbx_QNeu1.Visible = True

            'Abstand des Eingabefeld vom Rand
            int_Pos_x = 5
            int_Pos_y = 20

            'Label Spalte Bezeichnung 
            .lbl_QN1_Bez.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_QN1_Bez.BackColor = col_lbl
            .lbl_QN1_Bez.BorderStyle = BorderStyle.FixedSingle
            .lbl_QN1_Bez.Font = font_Label
            .lbl_QN1_Bez.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN1_Bez.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN1_Bez.TextAlign() = ContentAlignment.MiddleLeft

            'Textfeld-Bezeichnung 
            .tx_QN1_Bez.Location = New Point(int_Pos_x, int_Pos_y + int_lbl_Height)
            .tx_QN1_Bez.BackColor = col_txt
            .tx_QN1_Bez.BorderStyle = BorderStyle.FixedSingle
            .tx_QN1_Bez.Font = font_Foretext
            .tx_QN1_Bez.MinimumSize() = New Size(int_gbx_w1, int_txt_Height)
            .tx_QN1_Bez.Size() = New Size(int_gbx_w1, int_txt_Height)

            'Label Spalte Kurz 
            int_Pos_y = int_Pos_y + int_lbl_Height * 3
            .lbl_QN1_Kurz.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_QN1_Kurz.BackColor = col_lbl
            .lbl_QN1_Kurz.BorderStyle = BorderStyle.FixedSingle
            .lbl_QN1_Kurz.Font = font_Label
            .lbl_QN1_Kurz.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN1_Kurz.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN1_Kurz.TextAlign() = ContentAlignment.MiddleLeft
            'Textfeld-Kurz
            .tx_QN1_Kurz.Location = New Point(int_Pos_x, int_Pos_y + int_lbl_Height)
            .tx_QN1_Kurz.BackColor = col_txt
            .tx_QN1_Kurz.BorderStyle = BorderStyle.FixedSingle
            .tx_QN1_Kurz.Font = font_Foretext
            ' Unlike the other text boxes, tx_QN1_Kurz gets a Size but no MinimumSize.
            .tx_QN1_Kurz.Size() = New Size(int_gbx_w1, int_txt_Height)

            'in die Grundposition zurck
            int_Pos_x = 5 + int_W_TCtrl + int_Col_Wid

            'Formular Sekundr-Quelle 
            int_Pos_y = 10
            ' Column 2 starts one column and one gap to the right: 5 + 240 + 48 = 293. Working x
            ' out again from the column width drops the 5 left over from the group box fields.
            .lbl_t32_Head.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_t32_Head.BackColor = col_lbl
            .lbl_t32_Head.BorderStyle = BorderStyle.FixedSingle
            .lbl_t32_Head.Font = font_Label
            .lbl_t32_Head.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t32_Head.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t32_Head.TextAlign() = ContentAlignment.MiddleLeft

            int_Pos_y = int_Pos_y + int_lbl_Height
            .lbx_t32.Location = New Point(int_Pos_x, int_Pos_y)
            .lbx_t32.BackColor = col_Ant
            .lbx_t32.BorderStyle = BorderStyle.FixedSingle
            .lbx_t32.Font = font_Label
            .lbx_t32.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .lbx_t32.Size() = New Size(int_W_TCtrl, int_lbx_E_H)

            'Neubereich Quelle 2
            int_Pos_y = int_Pos_y + (int_HeadHeight + int_lbx_E_H)
            ' This uses the same vertical rule as column 1, so the second group box is also at y
            ' 185 and the group boxes line up.
            .gbx_QNeu2.Location = New Point(int_Pos_x, int_Pos_y)
            .gbx_QNeu2.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .gbx_QNeu2.Size() = New Size(int_W_TCtrl, int_lbx_E_H)
            .gbx_QNeu2.Visible = True

            'Abstand des Eingabefeld vom Rand
            int_Pos_x = 5
            ' The fields of the second group box follow the same 20/40/80/100 pattern as the
            ' first.
            int_Pos_y = 20
            'Label Spalte Bezeichnung 
            .lbl_QN2_Bez.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_QN2_Bez.BackColor = col_lbl
            .lbl_QN2_Bez.BorderStyle = BorderStyle.FixedSingle
            .lbl_QN2_Bez.Font = font_Label
            .lbl_QN2_Bez.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN2_Bez.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN2_Bez.TextAlign() = ContentAlignment.MiddleLeft

            'Textfeld-Bezeichnung
            .tx_QN2_Bez.Location = New Point(int_Pos_x, int_Pos_y + int_lbl_Height)
            .tx_QN2_Bez.BackColor = col_txt
            .tx_QN2_Bez.BorderStyle = BorderStyle.FixedSingle
            .tx_QN2_Bez.Font = font_Foretext
            .tx_QN2_Bez.MinimumSize() = New Size(int_gbx_w1, int_txt_Height)
            .tx_QN2_Bez.Size() = New Size(int_gbx_w1, int_txt_Height)


            'Label Spalte Bemerkung 
            int_Pos_y = int_Pos_y + int_lbl_Height * 3
            .lbl_QN2_Bem.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_QN2_Bem.BackColor = col_lbl
            .lbl_QN2_Bem.BorderStyle = BorderStyle.FixedSingle
            .lbl_QN2_Bem.Font = font_Label
            .lbl_QN2_Bem.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN2_Bem.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN2_Bem.TextAlign() = ContentAlignment.MiddleLeft
            'Textfeld-Bemerkungen
            .tx_QN2_Bem.Location = New Point(int_Pos_x, int_Pos_y + int_lbl_Height)
            .tx_QN2_Bem.BackColor = col_txt
            .tx_QN2_Bem.BorderStyle = BorderStyle.FixedSingle
            .tx_QN2_Bem.Font = font_Foretext
            .tx_QN2_Bem.MinimumSize() = New Size(int_gbx_w1, int_txt_Height)
            .tx_QN2_Bem.Size() = New Size(int_gbx_w1, int_txt_Height)


            'in die Grundposition zurck
            int_Pos_x = 5 + (int_W_TCtrl + int_Col_Wid) * 2

            'Formular Sekundr-Quelle 
            int_Pos_y = 10
            ' Column 3 starts at 5 + 2 × (240 + 48) = 581, and its list ends at 821, inside the
            ' 960 wide window.
            .lbl_t33_Head.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_t33_Head.BackColor = col_lbl
            .lbl_t33_Head.BorderStyle = BorderStyle.FixedSingle
            .lbl_t33_Head.Font = font_Label
            .lbl_t33_Head.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t33_Head.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_t33_Head.TextAlign() = ContentAlignment.MiddleLeft


            int_Pos_y = int_Pos_y + int_lbl_Height
            .lbx_t33.Location = New Point(int_Pos_x, int_Pos_y)
            .lbx_t33.BackColor = col_Ant
            .lbx_t33.BorderStyle = BorderStyle.FixedSingle
            .lbx_t33.Font = font_Label
            .lbx_t33.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .lbx_t33.Size() = New Size(int_W_TCtrl, int_lbx_E_H)


            'Neubereich Quelle 3
            int_Pos_y = int_Pos_y + (int_HeadHeight + int_lbx_E_H)
            .gbx_QNeu3.Location = New Point(int_Pos_x, int_Pos_y)
            .gbx_QNeu3.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .gbx_QNeu3.Size() = New Size(int_W_TCtrl, int_lbx_E_H)
            ' The third group box starts hidden. Its fields below are still given their positions
            ' and sizes.
            .gbx_QNeu3.Visible = False

            'Abstand des Eingabefeld vom Rand
            int_Pos_x = 5
            int_Pos_y = 20
            'Label Spalte Bezeichnung 
            .lbl_QN3_Bez.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_QN3_Bez.BackColor = col_lbl
            .lbl_QN3_Bez.BorderStyle = BorderStyle.FixedSingle
            .lbl_QN3_Bez.Font = font_Label
            .lbl_QN3_Bez.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN3_Bez.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN3_Bez.TextAlign() = ContentAlignment.MiddleLeft

            'Textfeld-Bezeichnung
            .tx_QN3_Bez.Location = New Point(int_Pos_x, int_Pos_y + int_lbl_Height)
            .tx_QN3_Bez.BackColor = col_txt
            .tx_QN3_Bez.BorderStyle = BorderStyle.FixedSingle
            .tx_QN3_Bez.Font = font_Foretext
            .tx_QN3_Bez.MinimumSize() = New Size(int_gbx_w1, int_txt_Height)
            .tx_QN3_Bez.Size() = New Size(int_gbx_w1, int_txt_Height)

            'Label Spalte Bemerkung 
            int_Pos_y = int_Pos_y + int_lbl_Height * 3
            .lbl_QN3_Bem.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_QN3_Bem.BackColor = col_lbl
            .lbl_QN3_Bem.BorderStyle = BorderStyle.FixedSingle
            .lbl_QN3_Bem.Font = font_Label
            .lbl_QN3_Bem.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN3_Bem.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_QN3_Bem.TextAlign() = ContentAlignment.MiddleLeft

            'Textfeld-Bemerkungen
            .tx_QN3_Bem.Location = New Point(int_Pos_x, int_Pos_y + int_lbl_Height)
            .tx_QN3_Bem.BackColor = col_txt
            .tx_QN3_Bem.BorderStyle = BorderStyle.FixedSingle
            .tx_QN3_Bem.Font = font_Foretext
            .tx_QN3_Bem.MinimumSize() = New Size(int_gbx_w1, int_txt_Height)
            .tx_QN3_Bem.Size() = New Size(int_gbx_w1, int_txt_Height)

            'Quelle-Typ-Erklrung
            int_Pos_x = 10
            ' The type and event labels restart at (10, 10), apart from the column layout. Each is
            ' two combo widths, 300 pixels, wide, and the event label is 25 lower at y 35.
            int_Pos_y = 10
            .lbl_3x_QTyp.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_3x_QTyp.BackColor = col_Grid2
            .lbl_3x_QTyp.BorderStyle = BorderStyle.FixedSingle
            .lbl_3x_QTyp.Font = font_Label
            .lbl_3x_QTyp.MinimumSize() = New Size(int_gbx_w1 * 2, int_lbl_Height)
            .lbl_3x_QTyp.Size() = New Size(int_gbx_w1 * 2, int_lbl_Height)
            .lbl_3x_QTyp.TextAlign() = ContentAlignment.MiddleLeft
            int_Pos_y = int_Pos_y + 25
            .lbl_3x_Event.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_3x_Event.BackColor = col_lbl
            .lbl_3x_Event.BorderStyle = BorderStyle.FixedSingle
            .lbl_3x_Event.Font = font_Label
            .lbl_3x_Event.MinimumSize() = New Size(int_gbx_w1 * 2, int_lbl_Height)
            .lbl_3x_Event.Size() = New Size(int_gbx_w1 * 2, int_lbl_Height)
            .lbl_3x_Event.TextAlign() = ContentAlignment.MiddleLeft
            ' lbl_3x_Neu shares the event label's row and starts at 3 × 10 + 300 = 330, 20 pixels
            ' after the event label ends at 310.
            .lbl_3x_Neu.Location = New Point(int_Pos_x * 3 + int_gbx_w1 * 2, int_Pos_y)
            .lbl_3x_Neu.BackColor = col_lbl
            .lbl_3x_Neu.BorderStyle = BorderStyle.FixedSingle
            .lbl_3x_Neu.Font = font_Label
            .lbl_3x_Neu.MinimumSize() = New Size(int_gbx_w1 * 2, int_lbl_Height)
            .lbl_3x_Neu.Size() = New Size(int_gbx_w1 * 2, int_lbl_Height)
            .lbl_3x_Neu.TextAlign() = ContentAlignment.MiddleLeft


            'HO-Ereignisse
            int_Pos_x = 10
            ' The event block follows on from the cursor: the event label's y of 35 plus 50 puts
            ' the three headings at y 85.
            int_Pos_y = int_Pos_y + 50

            'Textbeschriftung HO-Ereignisse 123
            .lbl_Head31.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_Head31.BackColor = col_lbl
            .lbl_Head31.BorderStyle = BorderStyle.FixedSingle
            .lbl_Head31.Font = font_Label
            .lbl_Head31.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_Head31.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_Head31.TextAlign() = ContentAlignment.MiddleLeft

            ' The event columns use a 10 pixel left margin instead of 5, so they sit 5 pixels
            ' right of the columns above, at 10, 298 and 586 in the example.
            int_Pos_x = 10 + int_W_TCtrl + int_Col_Wid
            .lbl_Head32.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_Head32.BackColor = col_lbl
            .lbl_Head32.BorderStyle = BorderStyle.FixedSingle
            .lbl_Head32.Font = font_Label
            .lbl_Head32.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_Head32.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_Head32.TextAlign() = ContentAlignment.MiddleLeft

            'int_col_Wid wieder addieren
            int_Pos_x = 10 + (int_W_TCtrl + int_Col_Wid) * 2
            .lbl_Head33.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_Head33.BackColor = col_lbl
            .lbl_Head33.BorderStyle = BorderStyle.FixedSingle
            .lbl_Head33.Font = font_Label
            .lbl_Head33.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_Head33.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_Head33.TextAlign() = ContentAlignment.MiddleLeft
            ' The third event heading, and below it the list lbx_E33, start hidden.
            .lbl_Head33.Visible = False

            int_Pos_x = 10
            ' The three event lists share one y, one label height under the headings (105 in the
            ' example), and have the same size as the lists above.
            int_Pos_y = int_Pos_y + int_lbl_Height
            .lbx_E31.Location = New Point(int_Pos_x, int_Pos_y)
            .lbx_E31.BackColor = col_Ant
            .lbx_E31.BorderStyle = BorderStyle.FixedSingle
            .lbx_E31.Font = font_Label
            .lbx_E31.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .lbx_E31.Size() = New Size(int_W_TCtrl, int_lbx_E_H)


            int_Pos_x = 10 + int_W_TCtrl + int_Col_Wid
            .lbx_E32.Location = New Point(int_Pos_x, int_Pos_y)
            .lbx_E32.BackColor = col_Ant
            .lbx_E32.BorderStyle = BorderStyle.FixedSingle
            .lbx_E32.Font = font_Label
            .lbx_E32.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .lbx_E32.Size() = New Size(int_W_TCtrl, int_lbx_E_H)

            int_Pos_x = 10 + (int_W_TCtrl + int_Col_Wid) * 2
            .lbx_E33.Location = New Point(int_Pos_x, int_Pos_y)
            .lbx_E33.BackColor = col_Ant
            .lbx_E33.BorderStyle = BorderStyle.FixedSingle
            .lbx_E33.Font = font_Label
            .lbx_E33.MinimumSize() = New Size(int_W_TCtrl, int_lbx_E_H)
            .lbx_E33.Size() = New Size(int_W_TCtrl, int_lbx_E_H)
            .lbx_E33.Visible = False

            'Detaileingabe
            int_Pos_x = 10
            ' The detail fields start 30 pixels below the bottom of the event lists, at 105 + 135
            ' + 30 = 270, and each further row adds 25, giving 295 and 320. Each text box begins
            ' right after its 90 wide label.
            int_Pos_y = int_Pos_y + int_lbx_E_H + 30
            .lbl_3x_Detail.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_3x_Detail.BackColor = col_lbl
            .lbl_3x_Detail.BorderStyle = BorderStyle.FixedSingle
            .lbl_3x_Detail.Font = font_Label
            .lbl_3x_Detail.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_3x_Detail.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_3x_Detail.TextAlign() = ContentAlignment.MiddleLeft
            .lbl_3x_Detail.Visible = True
            .tx_3x_Detail.Location = New Point(int_Pos_x + int_lbl_w1, int_Pos_y)
            .tx_3x_Detail.BackColor = col_txt
            .tx_3x_Detail.BorderStyle = BorderStyle.FixedSingle
            .tx_3x_Detail.Font = font_Foretext
            ' The detail and remark boxes are 300 wide, while the date box below is 150.
            .tx_3x_Detail.MinimumSize() = New Size(int_gbx_w1 * 2, int_txt_Height)
            .tx_3x_Detail.Size() = New Size(int_gbx_w1 * 2, int_txt_Height)

            int_Pos_y = int_Pos_y + 25
            .lbl_3x_Datum.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_3x_Datum.BackColor = col_lbl
            .lbl_3x_Datum.BorderStyle = BorderStyle.FixedSingle
            .lbl_3x_Datum.Font = font_Label
            .lbl_3x_Datum.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_3x_Datum.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_3x_Datum.TextAlign() = ContentAlignment.MiddleLeft
            .tx_3x_Datum.Location = New Point(int_Pos_x + int_lbl_w1, int_Pos_y)
            .tx_3x_Datum.BackColor = col_txt
            .tx_3x_Datum.BorderStyle = BorderStyle.FixedSingle
            .tx_3x_Datum.Font = font_Foretext
            .tx_3x_Datum.MinimumSize() = New Size(int_gbx_w1, int_txt_Height)
            .tx_3x_Datum.Size() = New Size(int_gbx_w1, int_txt_Height)

            int_Pos_y = int_Pos_y + 25
            .lbl_3x_Bem.Location = New Point(int_Pos_x, int_Pos_y)
            .lbl_3x_Bem.BackColor = col_lbl
            .lbl_3x_Bem.BorderStyle = BorderStyle.FixedSingle
            .lbl_3x_Bem.Font = font_Label
            .lbl_3x_Bem.MinimumSize() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_3x_Bem.Size() = New Size(int_lbl_w1, int_lbl_Height)
            .lbl_3x_Bem.TextAlign() = ContentAlignment.MiddleLeft
            .tx_3x_Bem.Location = New Point(int_Pos_x + int_lbl_w1, int_Pos_y)
            .tx_3x_Bem.BackColor = col_txt
            .tx_3x_Bem.BorderStyle = BorderStyle.FixedSingle
            .tx_3x_Bem.Font = font_Foretext
            .tx_3x_Bem.MinimumSize() = New Size(int_gbx_w1 * 2, int_txt_Height)
            .tx_3x_Bem.Size() = New Size(int_gbx_w1 * 2, int_txt_Height)

            ' *** Buttons der Quellenseite ***
            int_Pos_x = 25
            ' The bottom buttons are placed from the window height, not from the fields above: 530
            ' - 125 = 405 in the example. Each is three label heights wide and two high, and they
            ' follow each other without a gap at x 25, 25 + 3h and 25 + 6h (25, 85 and 145 for h =
            ' 20). Del starts hidden.
            int_Pos_y = int_P_Max_H - 125

            .bt_Q_OK.Location = New Point(int_Pos_x, int_Pos_y)
            .bt_Q_OK.MinimumSize = New Size(int_lbl_Height * 3, int_lbl_Height * 2)
            .bt_Q_OK.Size() = New Size(int_lbl_Height * 3, int_lbl_Height * 2)
            .bt_Q_OK.BackColor = col_btn_OK
            .bt_Q_OK.TextAlign() = ContentAlignment.MiddleLeft

            .bt_Q_Cancel.Location = New Point(int_Pos_x + int_lbl_Height * 3, int_Pos_y)
            .bt_Q_Cancel.MinimumSize = New Size(int_lbl_Height * 3, int_lbl_Height * 2)
            .bt_Q_Cancel.Size() = New Size(int_lbl_Height * 3, int_lbl_Height * 2)
            .bt_Q_Cancel.BackColor = col_btn_NO
            .bt_Q_Cancel.TextAlign() = ContentAlignment.MiddleLeft

            .bt_Q_Del.Location = New Point(int_Pos_x + int_lbl_Height * 6, int_Pos_y)
            .bt_Q_Del.MinimumSize = New Size(int_lbl_Height * 3, int_lbl_Height * 2)
            .bt_Q_Del.Size() = New Size(int_lbl_Height * 3, int_lbl_Height * 2)
            .bt_Q_Del.BackColor = col_btn_NO
            .bt_Q_Del.TextAlign() = ContentAlignment.MiddleLeft
            .bt_Q_Del.Visible = False

            ' A fixed tab size with an item size of 0 by 1 and button appearance shrinks the tab
            ' headers to one pixel in height, so the pages are not offered to the user as visible
            ' tabs.
            .tb_Quelle.SizeMode = TabSizeMode.Fixed
            .tb_Quelle.ItemSize = New System.Drawing.Size(0, 1)
            .tb_Quelle.Appearance = TabAppearance.Buttons

        End With


    End Sub

End Class
