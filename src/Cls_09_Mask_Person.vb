' Moves the current person's data from shared fields onto the pages, grids and marker buttons of
' the GalvaTor form, and resets that data for a new entry. Mask_Out_Person drives the output: it
' updates the age, then the tab captions, header and parents, then each page in turn, and finally
' sorts the grids. Every person grid follows one pattern: an array entry is copied into the r_*
' fields, Color_Geschlecht derives the row colour and Erm_HDat the date strings, and then the row
' is added; sorting runs only after all rows are in. Mask_Clear, Mask_Clear_Komm and
' Mask_Clear_Ehe reset the p_* values, the "0"/"1" marker flags and the button colours, and the
' marriage reset writes its emptied values back to page 13.
Imports GalvaTor.Cls_00_Def

''' <summary>
''' Shared routines that copy the loaded person data from global fields into the GalvaTor form and
''' reset those fields for a new person. They pass values to each other through shared fields (r_*,
''' str_HDat1 to 3, str_HFeld, col_tx_Geschl). Each helper must therefore run after the fields it
''' reads have been set.
''' </summary>
Public Class Cls_09_Mask_Person


    ''' <summary>
    ''' Fills every page of the form for the person whose data sit in the shared fields. Order
    ''' matters here. Altersermittlung runs first because the header appends int_Diff_J.
    ''' Mask_Out_Komm runs before the marriage grid, which loads the first partner's marriage and
    ''' then paints the page-13 markers again through Mask_Out_Komm_Ehe. All grids are filled
    ''' unsorted, because each loop addresses its new row as Rows(i), and sorting happens only at
    ''' the end.
    ''' </summary>
    Public Shared Sub Mask_Out_Person()
        '-----------------------------
        ' Die Maske aufbauen
        '-----------------------------

        '   Werte eintragen in die Maske
        Call Cls_04_Util.Altersermittlung()     ' Alter ermitteln

        With GalvaTor

            ' Tab captions come first and depend only on the int_Merk_Tab_* flags, not on any page
            ' content written below.
            Call Mask_Reiter()

            Call Mask_Out_Header()              ' Header
            Call Mask_Out_Vater()               ' Vater
            Call Mask_Out_Mutter()              ' Mutter

            Call Mask_Out_10()                  ' Page 10
            Call Mask_Out_Komm()                ' Farbmarkierung

            ' The marriage grid also reads the first partner's marriage data and writes the
            ' page-13 date fields; Mask_Out_13 runs later, after that read has happened.
            Call Mask_Out_Grid_Ehe()            ' Page 13 - Ehen
            Call Mask_Out_Grid_Geschwister()    ' Geschwister
            Call Mask_Out_Grid_Kinder()         ' Kinder

            Call Mask_Out_11()                  ' Page 11
            Call Mask_Out_12()                  ' Page 12
            Call Mask_Out_13()                  ' Page 13
            Call Mask_Out_14()                  ' Page 14
            Call Mask_Out_15()                  ' Page 15
            Call Mask_Out_16()                  ' Page 16
            Call Mask_Out_17()                  ' Page 17

            '   Sortierung der Eheleute
            '--------------------------
            '                ' 6 = 'Sortierung
            .dgv_Ehen.Sort(.dgv_Ehen.Columns(6), System.ComponentModel.ListSortDirection.Ascending)

            '   Sortierung der Kinder
            '--------------------------
            .dgv_Kinder.Sort(.dgv_Kinder.Columns(6), System.ComponentModel.ListSortDirection.Ascending)

            '   Sortierung der Paten
            '--------------------------
            .dgv_11_Paten.Sort(.dgv_11_Paten.Columns(7), System.ComponentModel.ListSortDirection.Ascending)

            '   Sortierung der Zeugen Trauung 1 + 2
            '--------------------------
            .dgv_13_TZ1.Sort(.dgv_13_TZ1.Columns(7), System.ComponentModel.ListSortDirection.Ascending)
            ' In both witness grids, as in dgv_11_Paten, column 7 holds str_HDat3, the
            ' year.month.day key from Erm_HDat, because column 6 there carries str_X. Ascending
            ' text order puts the earliest birth dates first, and rows without a birth date have
            ' an empty key and come before all others.
            .dgv_13_TZ2.Sort(.dgv_13_TZ2.Columns(7), System.ComponentModel.ListSortDirection.Ascending)

            '   Sortierung der Adressen
            '--------------------------
            .dgv_14_Adr.Sort(.dgv_14_Adr.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

            '   Sortierung der Berufe
            '--------------------------
            .dgv_15_Beruf.Sort(.dgv_15_Beruf.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

            '   Sortierung der Paten/Zeugen auf Page 17
            '--------------------------
            .dgv_17_Paten.Sort(.dgv_17_Paten.Columns(6), System.ComponentModel.ListSortDirection.Ascending)
            ' The page-17 grids have no str_X column, so the same birth key sits in column 6.
            ' Address and profession grids are sorted on column 2 instead, which holds their "to"
            ' value.
            .dgv_17_Zeugen.Sort(.dgv_17_Zeugen.Columns(6), System.ComponentModel.ListSortDirection.Ascending)
        End With

    End Sub
    ''' <summary>
    ''' Each tab caption is first reset to its base text from tab_Reiter and its default colour, so
    ''' a marker from the previous person never carries over. Only a flag equal to 1 turns the
    ''' caption into upper case in col_TabPositiv. Any other flag value, for example the 0 set by
    ''' Mask_Clear, keeps the plain caption. tab_Reiter needs entries at indexes 0 to 7.
    ''' </summary>
    Public Shared Sub Mask_Reiter()
        '-----------------------------
        ' Der Farbige Reiter muss evtl. angepasst werden
        '-----------------------------

        '   Werte eintragen in die Maske
        With GalvaTor
            .Tab_Grund.Text = tab_Reiter(0)
            ' ResetForeColor removes an explicitly set colour, so the tab falls back to its
            ' default one before the flag is checked.
            .Tab_Grund.ResetForeColor()
            ' Example: int_Merk_Tab_Grund 1 with tab_Reiter(0) "Grund" gives the caption "GRUND"
            ' in col_TabPositiv; 0 or 2 leaves "Grund" in the default colour.
            If int_Merk_Tab_Grund = 1 Then
                .Tab_Grund.Text = tab_Reiter(0).ToUpper
                .Tab_Grund.ForeColor = col_TabPositiv
            End If

            .Tab_Taufe.Text = tab_Reiter(1)
            .Tab_Taufe.ResetForeColor()
            If int_Merk_Tab_Taufe = 1 Then
                .Tab_Taufe.Text = tab_Reiter(1).ToUpper
                .Tab_Taufe.ForeColor = col_TabPositiv
            End If

            .Tab_Beerd.Text = tab_Reiter(2)
            .Tab_Beerd.ResetForeColor()
            If int_Merk_Tab_Beerd = 1 Then
                .Tab_Beerd.Text = tab_Reiter(2).ToUpper
                .Tab_Beerd.ForeColor = col_TabPositiv
            End If

            .Tab_Ehe.Text = tab_Reiter(3)
            .Tab_Ehe.ResetForeColor()
            If int_Merk_Tab_Ehe = 1 Then
                .Tab_Ehe.Text = tab_Reiter(3).ToUpper
                .Tab_Ehe.ForeColor = col_TabPositiv
            End If

            .Tab_Anschr.Text = tab_Reiter(4)
            .Tab_Anschr.ResetForeColor()
            If int_Merk_Tab_Anschr = 1 Then
                .Tab_Anschr.Text = tab_Reiter(4).ToUpper
                .Tab_Anschr.ForeColor = col_TabPositiv
            End If

            .Tab_Beruf.Text = tab_Reiter(5)
            .Tab_Beruf.ResetForeColor()
            If int_Merk_Tab_Beruf = 1 Then
                .Tab_Beruf.Text = tab_Reiter(5).ToUpper
                .Tab_Beruf.ForeColor = col_TabPositiv
            End If

            .Tab_Text.Text = tab_Reiter(6)
            .Tab_Text.ResetForeColor()
            If int_Merk_Tab_Text = 1 Then
                .Tab_Text.Text = tab_Reiter(6).ToUpper
                .Tab_Text.ForeColor = col_TabPositiv
            End If

            .Tab_Paten.Text = tab_Reiter(7)
            .Tab_Paten.ResetForeColor()
            If int_Merk_Tab_Paten = 1 Then
                .Tab_Paten.Text = tab_Reiter(7).ToUpper
                .Tab_Paten.ForeColor = col_TabPositiv
            End If
        End With    ' Ende GalvaTor

    End Sub     ' Allgemein, Aufbau der Maske
    ''' <summary>
    ''' Writes the ID into the header box and builds the person label from the p_* name fields. The
    ''' birth name is added only when it is non-empty and differs from the surname, while first name
    ''' and age are added only when a surname exists. Example: ID 17, Name N, GebName G, Vorname V
    ''' and int_Diff_J 54 give "17,   N, geb. G, V (Alter: 54 Jahre)". With an empty Name the label
    ''' is just "17", plus ", geb. G" when G is set.
    ''' </summary>
    Public Shared Sub Mask_Out_Header()
        ' Header Feld ID
        With GalvaTor
            .tx_001_ID.Text = p_int_ID.ToString
            .lbx_01_Person.Text = p_int_ID.ToString

            ' Comparing with vbNullString acts as a non-empty test, because VB treats Nothing as
            ' an empty string in string comparisons.
            If p_str_Name > vbNullString Then .lbx_01_Person.Text &= ",   " & p_str_Name
            If p_str_GebName > vbNullString And p_str_GebName <> p_str_Name Then .lbx_01_Person.Text &= ", geb. " & p_str_GebName

            If p_str_Name > vbNullString Then .lbx_01_Person.Text &= ", " & p_str_Vorname
            ' The age is whatever int_Diff_J holds at this point, which is why Mask_Out_Person
            ' calls Altersermittlung before building the header.
            If p_str_Name > vbNullString Then .lbx_01_Person.Text &= " (Alter: " & int_Diff_J.ToString & " Jahre)"

        End With

    End Sub
    ''' <summary>
    ''' Shows the father in two labels, an identity line and a life-dates line, both in col_tx_Mann.
    ''' Labels and button are cleared first, so with a v_lng_ID of 0 or less both labels stay empty
    ''' and the button stays hidden. str_HFeld is shared scratch, overwritten here, in
    ''' Mask_Out_Mutter and in Mask_Out_HFeld.
    ''' </summary>
    Public Shared Sub Mask_Out_Vater()
        '-----------------------------
        ' Auf der Maske die Vaterdaten eintragen
        '-----------------------------

        '   Werte eintragen in die Maske
        '------------------------------
        With GalvaTor

            .lbx_01_Vater1.Text = ""
            .lbx_01_Vater2.Text = ""
            str_HFeld = ""

            .bt_01_Vater.Visible = False

            If v_lng_ID > 0 Then
                ' Bei Gleichheit von Name und geb. Name das geb.-Feld löschen
                '------------------------------------------------------------
                If v_str_Name = v_str_GebName Then v_str_GebName = ""

                ' v_str_GebName has just been cleared in the shared field itself when it equals
                ' the surname, so every later reader also sees it empty. Example: ID 42, Name N,
                ' GebName N, Vorname V give "(42) N, V"; with GebName G the result is "(42) N,
                ' geb. G, V".
                If v_lng_ID > 0 Then str_HFeld = "(" & v_lng_ID.ToString & ") " & v_str_Name
                If Not v_str_GebName = "" Then str_HFeld = str_HFeld & ", geb. " & v_str_GebName
                If Not v_str_Vorname = "" Then str_HFeld = str_HFeld & ", " & v_str_Vorname
                .lbx_01_Vater1.ForeColor = col_tx_Mann
                .lbx_01_Vater1.Text = str_HFeld
                ' Inside this block str_HFeld always starts with the bracketed ID, so the button
                ' becomes visible whenever a father ID greater than 0 is set.
                If str_HFeld > vbNullString Then .bt_01_Vater.Visible = True

                str_HFeld = ""
                ' In lbx_01_Vater2 steht das geboren-Datum
                If Not v_str_GDat_TT = "" Or Not v_str_GDat_MM = "" Or Not v_str_GDat_JJ = "" Then str_HFeld = "* " & v_str_GDat_TT & "." & v_str_GDat_MM & "." & v_str_GDat_JJ
                If Not v_str_GOrt = "" Then str_HFeld = str_HFeld & ", " & v_str_GOrt
                If Not v_str_SDat_TT = "" Or Not v_str_SDat_MM = "" Or Not v_str_SDat_JJ = "" Then str_HFeld = str_HFeld & ", + " & v_str_SDat_TT & "." & v_str_SDat_MM & "." & v_str_SDat_JJ
                If Not v_str_SOrt = "" Then str_HFeld = str_HFeld & ", " & v_str_SOrt
                .lbx_01_Vater2.ForeColor = col_tx_Mann
                .lbx_01_Vater2.Text = str_HFeld

            End If
        End With
    End Sub
    ''' <summary>
    ''' Uses the same two-label layout as Mask_Out_Vater for the mother, taking the m_* fields and
    ''' col_tx_Frau. m_str_GebName is likewise blanked in the shared field when it equals
    ''' m_str_Name, so the change outlives this call.
    ''' </summary>
    Public Shared Sub Mask_Out_Mutter()
        '-----------------------------
        ' Auf der Maske die Mutterdaten eintragen
        '-----------------------------

        ' Nun die Mutterdaten einsetzen
        '------------------------------
        With GalvaTor
            .lbx_01_Mutter1.Text = ""
            .lbx_01_Mutter2.Text = ""
            str_HFeld = ""
            .bt_01_Mutter.Visible = False

            If m_lng_ID > 0 Then
                ' Bei Gleichheit von Name und geb. Name das geb.-Feld löschen
                '------------------------------------------------------------
                If m_str_Name = m_str_GebName Then m_str_GebName = ""

                If m_lng_ID > 0 Then str_HFeld = "(" & m_lng_ID.ToString & ") " & m_str_Name

                If Not m_str_GebName = "" Then str_HFeld = str_HFeld & ", geb. " & m_str_GebName

                If Not m_str_Vorname = "" Then str_HFeld = str_HFeld & ", " & m_str_Vorname
                .lbx_01_Mutter1.ForeColor = col_tx_Frau
                .lbx_01_Mutter1.Text = str_HFeld
                ' The test Not = vbNullString gives the same non-empty result as the >
                ' vbNullString test used for the father. Because the text starts with the
                ' bracketed ID, the button shows whenever m_lng_ID is greater than 0.
                If Not str_HFeld = vbNullString Then .bt_01_Mutter.Visible = True


                str_HFeld = ""
                ' In lbx_01_Mutter2 steht das geboren-Datum
                If Not m_str_GDat_TT = "" Or Not m_str_GDat_MM = "" Or Not m_str_GDat_JJ = "" Then str_HFeld = "* " & m_str_GDat_TT & "." & m_str_GDat_MM & "." & m_str_GDat_JJ
                If Not m_str_GOrt = "" Then str_HFeld = str_HFeld & ", " & m_str_GOrt
                If Not m_str_SDat_TT = "" Or Not m_str_SDat_MM = "" Or Not m_str_SDat_JJ = "" Then str_HFeld = str_HFeld & ", + " & m_str_SDat_TT & "." & m_str_SDat_MM & "." & m_str_SDat_JJ
                If Not m_str_SOrt = "" Then str_HFeld = str_HFeld & ", " & m_str_SOrt
                .lbx_01_Mutter2.ForeColor = col_tx_Frau
                .lbx_01_Mutter2.Text = str_HFeld

            End If
        End With    ' Ende GalvaTor

    End Sub
    ''' <summary>
    ''' Copies the person's page-10 values into their boxes. Father and mother IDs are shown as
    ''' numbers, so an unknown parent with ID 0 appears as "0". Each date-kind index is forced to 0
    ''' in the shared field when all three date parts are empty. This happens before the combo box
    ''' text is looked up in str_Para_DA, so an empty date always shows entry 0. The source labels
    ''' take p_str_Quelle 1 to 4.
    ''' </summary>
    Public Shared Sub Mask_Out_10()
        '-----------------------------
        ' Page 10 - Person
        '-----------------------------
        With GalvaTor
            .tx_10_Name.Text = p_str_Name
            .tx_10_GebName.Text = p_str_GebName
            .tx_10_Vorname.Text = p_str_Vorname
            .tx_10_Rufname.Text = p_str_Rufname
            .tx_10_NameZ.Text = p_str_NameZ
            .tx_10_SpitzN.Text = p_str_SpitzN
            .tx_10_Geschl.Text = p_str_Geschl
            .tx_10_Titel.Text = p_str_Titel
            .tx_10_Vater.Text = p_int_Vater.ToString
            .tx_10_Mutter.Text = p_int_Mutter.ToString

            .tx_10_GDat_TT.Text = p_str_GDat_TT
            .tx_10_GDat_MM.Text = p_str_GDat_MM
            .tx_10_GDat_JJ.Text = p_str_GDat_JJ

            ' Example: TT, MM and JJ all "" with p_int_GArt 2 set p_int_GArt to 0, and cbx_10_GDat
            ' shows str_Para_DA(0). Any index used must lie within the bounds of str_Para_DA.
            If p_str_GDat_TT = "" And p_str_GDat_MM = "" And p_str_GDat_JJ = "" Then p_int_GArt = 0
            .cbx_10_GDat.Text = str_Para_DA(p_int_GArt)
            .tx_10_GOrt.Text = p_str_GOrt

            ' p_str_Quelle indexes are fixed per field: 1 and 2 for birth and 3 and 4 for death
            ' here, 5 and 6 on page 11, 7 and 8 on page 12, and 9 to 11 for the marriage.
            .lbl_10_IGurk.Text = p_str_Quelle(1)
            .lbl_10_IGurk2.Text = p_str_Quelle(2)

            .tx_10_SDat_TT.Text = p_str_SDat_TT
            .tx_10_SDat_MM.Text = p_str_SDat_MM
            .tx_10_SDat_JJ.Text = p_str_SDat_JJ

            If p_str_SDat_TT = "" And p_str_SDat_MM = "" And p_str_SDat_JJ = "" Then p_int_SArt = 0
            .cbx_10_SDat.Text = str_Para_DA(p_int_SArt)
            .tx_10_SOrt.Text = p_str_SOrt
            .lbl_10_ISurk.Text = p_str_Quelle(3)
            .lbl_10_ISUrk2.Text = p_str_Quelle(4)

            ' Tab Positions setzen
            Call Cls_50_Daten_10.TabPos_Mask10()

        End With    ' Ende GalvaTor

    End Sub
    ''' <summary>
    ''' Fills the baptism and confirmation fields of page 11 using the same empty-date rule as page
    ''' 10, then rebuilds the sponsor grid from the tp1_* arrays. int_Pate1 is the last valid index,
    ''' so -1 means no rows and 0 means one row.
    ''' </summary>
    Public Shared Sub Mask_Out_11()
        '-----------------------------
        ' Page 11 - Taufe
        '-----------------------------
        With GalvaTor
            .tx_11_TDat_TT.Text = p_str_TDat_TT
            .tx_11_TDat_MM.Text = p_str_TDat_MM
            .tx_11_TDat_JJ.Text = p_str_TDat_JJ
            If p_str_TDat_TT = "" And p_str_TDat_MM = "" And p_str_TDat_JJ = "" Then p_int_TDat_Art = 0
            .cbx_11_TDat_Art.Text = str_Para_DA(p_int_TDat_Art)
            .tx_11_Tauf_Ort.Text = p_str_TOrt
            .tx_11_Tauf_Kirche.Text = p_str_TKirche
            .lbl_11_ITUrk.Text = p_str_Quelle(5)
            .tx_11_Priester.Text = p_str_TPriester
            .cbx_11_Konf.Text = p_str_Konf

            .tx_11_FDat_TT.Text = p_str_FDat_TT
            .tx_11_FDat_MM.Text = p_str_FDat_MM
            .tx_11_FDat_JJ.Text = p_str_FDat_JJ
            If p_str_FDat_TT = "" And p_str_FDat_MM = "" And p_str_FDat_JJ = "" Then p_int_FDat_Art = 0
            .cbx_11_FDat_Art.Text = str_Para_DA(p_int_FDat_Art)
            .tx_11_FOrt.Text = p_str_FOrt
            .tx_11_FKirche.Text = p_str_FKirche
            .lbl_11_IFUrk.Text = p_str_Quelle(6)
            .tx_11_FPriester.Text = p_str_FPriester
            .rtx_11_Bemerk.Text = p_str_TBemerk

            ' Paten
            ' - Vorher ist der ja schon den Filter gegangen.
            .dgv_11_Paten.Rows.Clear()

            ' Each entry is copied into the shared r_* fields because Color_Geschlecht and
            ' Erm_HDat take their input only from there. Both must run after all r_* values of
            ' this entry are set and before Rows.Add reads str_HDat1 to 3 and col_tx_Geschl.
            If Not int_Pate1 < 0 Then
                For i As Integer = 0 To int_Pate1
                    r_lng_ID = tp1_lng_ID(i)
                    r_str_Name = tp1_str_Name(i)
                    r_str_GebName = tp1_str_GebName(i)
                    r_str_Vorname = tp1_str_Vorname(i)
                    r_str_GOrt = tp1_str_GOrt(i)
                    r_str_SOrt = tp1_str_SOrt(i)
                    r_str_GDat_JJ = tp1_str_GDat_JJ(i)
                    r_str_GDat_MM = tp1_str_GDat_MM(i)
                    r_str_GDat_TT = tp1_str_GDat_TT(i)
                    r_str_SDat_JJ = tp1_str_SDat_JJ(i)
                    r_str_SDat_MM = tp1_str_SDat_MM(i)
                    r_str_SDat_TT = tp1_str_SDat_TT(i)
                    r_str_Geschl = tp1_str_Geschl(i)

                    Call Cls_09_Mask_Person.Color_Geschlecht()
                    Call Cls_09_Mask_Person.Erm_HDat()

                    With .dgv_11_Paten
                        ' The columns are 0 ID, 1 Name, 2 GebName, 3 Vorname, 4 birth date, 5
                        ' death date, 6 str_X and 7 the sort key str_HDat3. The ID format "###0"
                        ' prints 7 as "7". Rows(i) is the row just added, because the grid was
                        ' cleared above and is not sorted until Mask_Out_Person has filled every
                        ' page.
                        .Rows.Add(r_lng_ID.ToString("###0"), r_str_Name, r_str_GebName, r_str_Vorname, str_HDat1, str_HDat2, str_X, str_HDat3)
                        .Rows(i).DefaultCellStyle.ForeColor = col_tx_Geschl
                    End With

                Next
            End If
        End With

    End Sub
    ''' <summary>
    ''' Copies the p_* burial values onto the burial page, resetting the burial date kind to 0 when
    ''' all three date parts are empty. Sources 7 and 8 fill the two certificate labels. This page
    ''' has no grid.
    ''' </summary>
    Public Shared Sub Mask_Out_12()
        '-----------------------------
        ' Page 12 - Beerdigung
        '-----------------------------
        With GalvaTor
            .tx_12_BDat_TT.Text = p_str_BDat_TT
            .tx_12_BDat_MM.Text = p_str_BDat_MM
            .tx_12_BDat_JJ.Text = p_str_BDat_JJ
            If p_str_BDat_TT = "" And p_str_BDat_MM = "" And p_str_BDat_JJ = "" Then p_int_BDat_Art = 0
            .cbx_12_BDat_Art.Text = str_Para_DA(p_int_BDat_Art)
            .tx_12_B_Ort.Text = p_str_BOrt
            .tx_12_Friedhof.Text = p_str_Friedhof
            .tx_12_Grablage.Text = p_str_Grablage
            .tx_12_Priester.Text = p_str_BPriester

            .tx_12_B_Art.Text = p_str_BArt
            .lbl_12_ISUrk.Text = p_str_Quelle(7)
            .lbl_12_ISUrk2.Text = p_str_Quelle(8)

            .tx_12_Tod_Ursache.Text = p_str_TodUrsache
            .rtx_12_Bemerk.Text = p_str_BBemerk

        End With
    End Sub
    ''' <summary>
    ''' Writes the marriage remark and rebuilds the two witness grids from the tz1_* and tz2_*
    ''' arrays, using the same row layout as the page-11 sponsor grid. The marriage dates and places
    ''' themselves come from Mask_Out_Ehe. int_Zeuge1 and int_Zeuge2 are last indexes, so -1 leaves
    ''' a grid empty.
    ''' </summary>
    Public Shared Sub Mask_Out_13()
        '-----------------------------
        ' Page 13 - Trauung - die Eintragungen der Eheleute sind verlegt 
        '-----------------------------
        With GalvaTor
            .rtx_13_Bemerk.Text = p_str_E_Bemerk

            ' Trauzeugen/Passiv
            ' - Vorher ist der ja schon den Filter gegangen.
            .dgv_13_TZ1.Rows.Clear()

            ' The shared r_* fields carry each witness into Color_Geschlecht and Erm_HDat. Values
            ' from the previous witness are overwritten field by field, so every r_* value those
            ' helpers read must be assigned in this loop.
            If Not int_Zeuge1 < 0 Then
                For i As Integer = 0 To int_Zeuge1
                    r_lng_ID = tz1_lng_ID(i)
                    r_str_Name = tz1_str_Name(i)
                    r_str_GebName = tz1_str_GebName(i)
                    r_str_Vorname = tz1_str_Vorname(i)
                    r_str_GOrt = tz1_str_GOrt(i)
                    r_str_SOrt = tz1_str_SOrt(i)
                    r_str_GDat_JJ = tz1_str_GDat_JJ(i)
                    r_str_GDat_MM = tz1_str_GDat_MM(i)
                    r_str_GDat_TT = tz1_str_GDat_TT(i)
                    r_str_SDat_JJ = tz1_str_SDat_JJ(i)
                    r_str_SDat_MM = tz1_str_SDat_MM(i)
                    r_str_SDat_TT = tz1_str_SDat_TT(i)
                    r_str_Geschl = tz1_str_Geschl(i)

                    Call Cls_09_Mask_Person.Color_Geschlecht()
                    Call Cls_09_Mask_Person.Erm_HDat()

                    With .dgv_13_TZ1
                        .Rows.Add(r_lng_ID.ToString("###0"), r_str_Name, r_str_GebName, r_str_Vorname, str_HDat1, str_HDat2, str_X, str_HDat3)
                        .Rows(i).DefaultCellStyle.ForeColor = col_tx_Geschl
                    End With
                Next
            End If

            ' Trauzeugen/aktiv
            ' - Vorher ist der ja schon den Filter gegangen.
            .dgv_13_TZ2.Rows.Clear()

            ' The second grid repeats the same steps for tz2_* and reuses the shared r_* and
            ' str_HDat fields. Those fields still hold the last entry of the first grid until this
            ' loop overwrites them.
            If Not int_Zeuge2 < 0 Then
                For i As Integer = 0 To int_Zeuge2
                    r_lng_ID = tz2_lng_ID(i)
                    r_str_Name = tz2_str_Name(i)
                    r_str_GebName = tz2_str_GebName(i)
                    r_str_Vorname = tz2_str_Vorname(i)
                    r_str_GOrt = tz2_str_GOrt(i)
                    r_str_SOrt = tz2_str_SOrt(i)
                    r_str_GDat_JJ = tz2_str_GDat_JJ(i)
                    r_str_GDat_MM = tz2_str_GDat_MM(i)
                    r_str_GDat_TT = tz2_str_GDat_TT(i)
                    r_str_SDat_JJ = tz2_str_SDat_JJ(i)
                    r_str_SDat_MM = tz2_str_SDat_MM(i)
                    r_str_SDat_TT = tz2_str_SDat_TT(i)
                    r_str_Geschl = tz2_str_Geschl(i)

                    Call Cls_09_Mask_Person.Color_Geschlecht()
                    Call Cls_09_Mask_Person.Erm_HDat()

                    With .dgv_13_TZ2
                        .Rows.Add(r_lng_ID.ToString("###0"), r_str_Name, r_str_GebName, r_str_Vorname, str_HDat1, str_HDat2, str_X, str_HDat3)
                        .Rows(i).DefaultCellStyle.ForeColor = col_tx_Geschl
                    End With
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the address grid from the ta_* arrays, one row per index from 0 to int_Adr.
    ''' str_HDat1 and str_HDat2 serve only as scratch for the from and to values, so whatever
    ''' Erm_HDat left in them is replaced. Mask_Out_Person later sorts this grid ascending, as text,
    ''' on column 2, the "to" value.
    ''' </summary>
    Public Shared Sub Mask_Out_14()
        '-----------------------------
        ' Page 14 - Adresse
        '-----------------------------
        With GalvaTor
            .dgv_14_Adr.Rows.Clear()

            If Not int_Adr < 0 Then
                For i As Integer = 0 To int_Adr
                    str_HDat1 = ta_dt_DatVon(i)
                    str_HDat2 = ta_dt_DatBis(i)

                    With .dgv_14_Adr.Rows
                        ' The running number uses "##0", so 3 shows as "3". The column order is
                        ' number, from, to, postcode, place, street, country. No row colour is
                        ' set, unlike the person grids.
                        .Add(ta_int_LFD(i).ToString("##0"), str_HDat1, str_HDat2, ta_str_PLZ(i), ta_str_Ort(i), ta_str_Strasse(i), ta_str_Land(i))
                    End With
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Uses the address-grid pattern for professions from the tb_* arrays, with the columns number,
    ''' from, to and profession. Mask_Out_Person also sorts this grid on column 2, the "to" value.
    ''' </summary>
    Public Shared Sub Mask_Out_15()
        '-----------------------------
        ' Page 15 - Beruf
        '-----------------------------
        With GalvaTor
            .dgv_15_Beruf.Rows.Clear()

            If Not int_Beruf < 0 Then
                For i As Integer = 0 To int_Beruf
                    str_HDat1 = tb_dt_DatVon(i)
                    str_HDat2 = tb_dt_DatBis(i)

                    With .dgv_15_Beruf.Rows
                        .Add(tb_int_LFD(i).ToString("##0"), str_HDat1, str_HDat2, tb_str_Beruf(i))
                    End With
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Puts the free text p_str_Memo into the page-16 text box, replacing whatever it showed
    ''' before.
    ''' </summary>
    Public Shared Sub Mask_Out_16()
        '-----------------------------
        ' Page 16 - Text
        '-----------------------------
        With GalvaTor
            .rtx_16_1.Text = p_str_Memo
        End With
    End Sub
    ''' <summary>
    ''' Contains only an empty With block for page 18 and changes nothing on the form.
    ''' </summary>
    Public Shared Sub Mask_Out_18()
        '-----------------------------
        ' Page 18 - Dokumente
        '-----------------------------
        With GalvaTor

        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the page-17 sponsor and witness grids from the tp_* and tz_* arrays. Rows have
    ''' seven columns with no str_X, so the sort key str_HDat3 lands in column 6, which
    ''' Mask_Out_Person sorts on. r_str_SOrt is not assigned here. Erm_HDat does not read it, so a
    ''' value left over from an earlier loop has no effect on these rows.
    ''' </summary>
    Public Shared Sub Mask_Out_17()
        '-----------------------------
        ' Page 17 - Paten/Zeugen
        '-----------------------------
        With GalvaTor
            .dgv_17_Paten.Rows.Clear()
            ' int_Pate is the last valid index of the tp_* arrays; -1 skips the loop and leaves
            ' the grid empty after the clear.
            If Not int_Pate < 0 Then
                For i As Integer = 0 To int_Pate
                    r_lng_ID = tp_lng_ID(i)
                    r_str_Name = tp_str_Name(i)
                    r_str_GebName = tp_str_GebName(i)
                    r_str_Vorname = tp_str_Vorname(i)
                    r_str_GOrt = tp_str_GOrt(i)
                    r_str_GDat_JJ = tp_str_GDat_JJ(i)
                    r_str_GDat_MM = tp_str_GDat_MM(i)
                    r_str_GDat_TT = tp_str_GDat_TT(i)
                    r_str_SDat_JJ = tp_str_SDat_JJ(i)
                    r_str_SDat_MM = tp_str_SDat_MM(i)
                    r_str_SDat_TT = tp_str_SDat_TT(i)
                    r_str_Geschl = tp_str_Geschl(i)

                    Call Cls_09_Mask_Person.Color_Geschlecht()
                    Call Cls_09_Mask_Person.Erm_HDat()

                    With .dgv_17_Paten
                        .Rows.Add(r_lng_ID.ToString("###0"), r_str_Name, r_str_GebName, r_str_Vorname, str_HDat1, str_HDat2, str_HDat3)
                        .Rows(i).DefaultCellStyle.ForeColor = col_tx_Geschl
                    End With
                Next
            End If

            ' The witness grid repeats the sponsor steps with tz_* and int_Zeuge, reusing the same
            ' shared r_* and str_HDat fields.
            .dgv_17_Zeugen.Rows.Clear()
            If Not int_Zeuge < 0 Then
                For i As Integer = 0 To int_Zeuge
                    r_lng_ID = tz_lng_ID(i)
                    r_str_Name = tz_str_Name(i)
                    r_str_GebName = tz_str_GebName(i)
                    r_str_Vorname = tz_str_Vorname(i)
                    r_str_GOrt = tz_str_GOrt(i)
                    r_str_GDat_JJ = tz_str_GDat_JJ(i)
                    r_str_GDat_MM = tz_str_GDat_MM(i)
                    r_str_GDat_TT = tz_str_GDat_TT(i)
                    r_str_SDat_JJ = tz_str_SDat_JJ(i)
                    r_str_SDat_MM = tz_str_SDat_MM(i)
                    r_str_SDat_TT = tz_str_SDat_TT(i)
                    r_str_Geschl = tz_str_Geschl(i)

                    Call Cls_09_Mask_Person.Color_Geschlecht()
                    Call Cls_09_Mask_Person.Erm_HDat()

                    With .dgv_17_Zeugen
                        .Rows.Add(r_lng_ID.ToString("###0"), r_str_Name, r_str_GebName, r_str_Vorname, str_HDat1, str_HDat2, str_HDat3)
                        .Rows(i).DefaultCellStyle.ForeColor = col_tx_Geschl
                    End With
                Next
            End If
        End With    ' GalvaTor

    End Sub

    ''' <summary>
    ''' Turns the marker flags into button looks on pages 10 to 13. Flags are compared with the
    ''' string "1", so any other value, including "0" from the clear routines or an empty string,
    ''' counts as unset. The first block only paints flagged buttons col_info2 and never paints the
    ''' others back; it relies on Mask_Clear_Komm and Mask_Clear_Ehe to restore col_info1. The
    ''' second block sets every image to NM_Info_No and then to NM_Info_Yes for set flags, so the
    ''' images always match the current flags.
    ''' </summary>
    Public Shared Sub Mask_Out_Komm()
        '------------------------------------------------
        ' Page 10  
        ' Die Standardwerte eintragen
        '------------------------------------------------
        With GalvaTor
            If p_str_Komm_Name = "1" Then .bt_10_01_Name.BackColor = col_info2
            If p_str_Komm_GebName = "1" Then .bt_10_02_GebName.BackColor = col_info2
            If p_str_Komm_NameZ = "1" Then .bt_10_03_NameZ.BackColor = col_info2
            If p_str_Komm_Vorname = "1" Then .bt_10_04_Vorname.BackColor = col_info2
            If p_str_Komm_Rufname = "1" Then .bt_10_05_Rufname.BackColor = col_info2
            If p_str_Komm_SpitzN = "1" Then .bt_10_06_Spitzn.BackColor = col_info2
            If p_str_Komm_Titel = "1" Then .bt_10_07_Titel.BackColor = col_info2
            If p_str_Komm_GDat = "1" Then .bt_10_08_GDat.BackColor = col_info2
            If p_str_Komm_GOrt = "1" Then .bt_10_09_Geb.BackColor = col_info2
            If p_str_Komm_Geb1 = "1" Then .bt_10_10_GUrk.BackColor = col_info2
            If p_str_Komm_Geb2 = "1" Then .bt_10_11_Gurk2.BackColor = col_info2
            If p_str_Komm_SDat = "1" Then .bt_10_12_SDat.BackColor = col_info2
            If p_str_Komm_SOrt = "1" Then .bt_10_13_Sterb.BackColor = col_info2
            If p_str_Komm_Sterb1 = "1" Then .bt_10_14_SUrk.BackColor = col_info2
            If p_str_Komm_Sterb2 = "1" Then .bt_10_15_SUrk2.BackColor = col_info2

            ' Page 11 
            If p_str_Komm_TDat = "1" Then .bt_11_01_Tauf_Dat.BackColor = col_info2
            If p_str_Komm_TOrt = "1" Then .bt_11_02_Tauf_Ort.BackColor = col_info2
            If p_str_Komm_TKirch = "1" Then .bt_11_03_Tauf_Kirche.BackColor = col_info2
            If p_str_Komm_TKonf = "1" Then .bt_11_04_Konf.BackColor = col_info2
            If p_str_Komm_TPriester = "1" Then .bt_11_05_Priester.BackColor = col_info2
            If p_str_Komm_TUrk = "1" Then .bt_11_06_Tauf_Urk.BackColor = col_info2
            If p_str_Komm_FDat = "1" Then .bt_11_08_FDat.BackColor = col_info2
            If p_str_Komm_FOrt = "1" Then .bt_11_09_FOrt.BackColor = col_info2
            If p_str_Komm_FKirche = "1" Then .bt_11_10_FKirche.BackColor = col_info2
            If p_str_Komm_FPriester = "1" Then .bt_11_11_FPriester.BackColor = col_info2
            If p_str_Komm_FUrk = "1" Then .bt_11_12_FUrk.BackColor = col_info2

            ' Page 12
            If p_str_Komm_BDat = "1" Then .bt_12_01_BDat.BackColor = col_info2
            If p_str_Komm_BOrt = "1" Then .bt_12_02_BOrt.BackColor = col_info2
            If p_str_Komm_BArt = "1" Then .bt_12_03_Bart.BackColor = col_info2
            If p_str_Komm_BPriester = "1" Then .bt_12_09_Priester.BackColor = col_info2
            If p_str_Komm_Friedhof = "1" Then .bt_12_04_Friedhof.BackColor = col_info2
            If p_str_Komm_Grablage = "1" Then .bt_12_05_Grablage.BackColor = col_info2
            If p_str_Komm_TodUrsache = "1" Then .bt_12_06_TodUr.BackColor = col_info2
            If p_str_Komm_BUrk1 = "1" Then .bt_12_07_StUrk.BackColor = col_info2
            If p_str_Komm_BUrk2 = "1" Then .bt_12_08_StUrk2.BackColor = col_info2

            ' Page 13
            If p_str_Komm_EDat1 = "1" Then .bt_13_01_Dat1.BackColor = col_info2
            ' The page-13 colours set here come from whichever marriage flags are current at this
            ' point. Mask_Out_Grid_Ehe repeats this block through Mask_Out_Komm_Ehe after it reads
            ' the first partner's marriage.
            If p_str_Komm_EOrt1 = "1" Then .bt_13_02_Ort1.BackColor = col_info2
            If p_str_Komm_EBeamt = "1" Then .bt_13_03_Beamter.BackColor = col_info2
            If p_str_Komm_EUrk1 = "1" Then .bt_13_04_Urk1.BackColor = col_info2
            If p_str_Komm_EDat2 = "1" Then .bt_13_06_Dat2.BackColor = col_info2
            If p_str_Komm_EOrt2 = "1" Then .bt_13_07_Ort2.BackColor = col_info2
            If p_str_Komm_EKirche = "1" Then .bt_13_08_Kirche.BackColor = col_info2
            If p_str_Komm_EPriester = "1" Then .bt_13_09_Priester.BackColor = col_info2
            If p_str_Komm_EUrk2 = "1" Then .bt_13_10_Urk2.BackColor = col_info2
            If p_str_Komm_EDat3 = "1" Then .bt_13_12_Dat3.BackColor = col_info2
            If p_str_Komm_EUrk3 = "1" Then .bt_13_13_Urk3.BackColor = col_info2

            '===========================================================================
            ' --------------- Bilder wieder platt machen -----------------------
            '------------ Auf Page 10
            .bt_10_01_Name.Image = My.Resources.NM_Info_No          ' Name
            ' Example: p_str_Komm_Name "1" leaves bt_10_01_Name with col_info2 and NM_Info_Yes. A
            ' value of "0" gives NM_Info_No and keeps whatever back colour the button already had.
            If p_str_Komm_Name = "1" Then .bt_10_01_Name.Image = My.Resources.NM_Info_Yes
            .bt_10_02_GebName.Image = My.Resources.NM_Info_No       ' Geb.Name
            If p_str_Komm_GebName = "1" Then .bt_10_02_GebName.Image = My.Resources.NM_Info_Yes
            .bt_10_03_NameZ.Image = My.Resources.NM_Info_No         ' Nameszusatz
            If p_str_Komm_NameZ = "1" Then .bt_10_03_NameZ.Image = My.Resources.NM_Info_Yes
            .bt_10_04_Vorname.Image = My.Resources.NM_Info_No       ' Vorname
            If p_str_Komm_Vorname = "1" Then .bt_10_04_Vorname.Image = My.Resources.NM_Info_Yes
            .bt_10_05_Rufname.Image = My.Resources.NM_Info_No       ' Rufname
            If p_str_Komm_Rufname = "1" Then .bt_10_05_Rufname.Image = My.Resources.NM_Info_Yes
            .bt_10_06_Spitzn.Image = My.Resources.NM_Info_No        ' Spitzname
            If p_str_Komm_SpitzN = "1" Then .bt_10_06_Spitzn.Image = My.Resources.NM_Info_Yes
            .bt_10_07_Titel.Image = My.Resources.NM_Info_No         ' Titel
            If p_str_Komm_Titel = "1" Then .bt_10_07_Titel.Image = My.Resources.NM_Info_Yes
            .bt_10_08_GDat.Image = My.Resources.NM_Info_No          ' Geburtsdatum
            If p_str_Komm_GDat = "1" Then .bt_10_08_GDat.Image = My.Resources.NM_Info_Yes
            .bt_10_09_Geb.Image = My.Resources.NM_Info_No           ' GebOrt
            If p_str_Komm_GOrt = "1" Then .bt_10_09_Geb.Image = My.Resources.NM_Info_Yes
            .bt_10_10_GUrk.Image = My.Resources.NM_Info_No          ' Geburt Urkunde 1
            If p_str_Komm_Geb1 = "1" Then .bt_10_10_GUrk.Image = My.Resources.NM_Info_Yes
            .bt_10_11_Gurk2.Image = My.Resources.NM_Info_No          ' Geburt Urkunde 2
            If p_str_Komm_Geb2 = "1" Then .bt_10_11_Gurk2.Image = My.Resources.NM_Info_Yes
            .bt_10_12_SDat.Image = My.Resources.NM_Info_No          ' Sterbe Datum
            If p_str_Komm_SDat = "1" Then .bt_10_12_SDat.Image = My.Resources.NM_Info_Yes

            .bt_10_13_Sterb.Image = My.Resources.NM_Info_No          ' Sterbe Ort
            If p_str_Komm_SOrt = "1" Then .bt_10_13_Sterb.Image = My.Resources.NM_Info_Yes

            .bt_10_14_SUrk.Image = My.Resources.NM_Info_No          ' Sterbe Urkunde 1
            If p_str_Komm_Sterb1 = "1" Then .bt_10_14_SUrk.Image = My.Resources.NM_Info_Yes

            .bt_10_15_SUrk2.Image = My.Resources.NM_Info_No          ' Sterbe Urkunde 2
            If p_str_Komm_Sterb2 = "1" Then .bt_10_15_SUrk2.Image = My.Resources.NM_Info_Yes

            ' ' ' Page 11
            .bt_11_01_Tauf_Dat.Image = My.Resources.NM_Info_No          ' Taufe Datum
            If p_str_Komm_TDat = "1" Then .bt_11_01_Tauf_Dat.Image = My.Resources.NM_Info_Yes

            .bt_11_02_Tauf_Ort.Image = My.Resources.NM_Info_No          ' Taufe Ort
            If p_str_Komm_TOrt = "1" Then .bt_11_02_Tauf_Ort.Image = My.Resources.NM_Info_Yes

            .bt_11_03_Tauf_Kirche.Image = My.Resources.NM_Info_No      ' Taufe Kirche
            If p_str_Komm_TKirch = "1" Then .bt_11_03_Tauf_Kirche.Image = My.Resources.NM_Info_Yes

            .bt_11_04_Konf.Image = My.Resources.NM_Info_No          ' Konfession
            If p_str_Komm_TKonf = "1" Then .bt_11_04_Konf.Image = My.Resources.NM_Info_Yes

            .bt_11_05_Priester.Image = My.Resources.NM_Info_No          ' Priester
            If p_str_Komm_TPriester = "1" Then .bt_11_05_Priester.Image = My.Resources.NM_Info_Yes

            .bt_11_06_Tauf_Urk.Image = My.Resources.NM_Info_No          ' Tauf Urkunde
            If p_str_Komm_TUrk = "1" Then .bt_11_06_Tauf_Urk.Image = My.Resources.NM_Info_Yes

            .bt_11_08_FDat.Image = My.Resources.NM_Info_No          ' Firmung Datum
            If p_str_Komm_FDat = "1" Then .bt_11_08_FDat.Image = My.Resources.NM_Info_Yes

            .bt_11_09_FOrt.Image = My.Resources.NM_Info_No         ' Firmung Ort
            If p_str_Komm_FOrt = "1" Then .bt_11_09_FOrt.Image = My.Resources.NM_Info_Yes

            .bt_11_10_FKirche.Image = My.Resources.NM_Info_No      ' Firmung Kirche
            If p_str_Komm_FKirche = "1" Then .bt_11_10_FKirche.Image = My.Resources.NM_Info_Yes

            .bt_11_11_FPriester.Image = My.Resources.NM_Info_No      ' Firmung Priester
            If p_str_Komm_FPriester = "1" Then .bt_11_11_FPriester.Image = My.Resources.NM_Info_Yes

            .bt_11_12_FUrk.Image = My.Resources.NM_Info_No      ' Firmung Urkunde
            If p_str_Komm_FUrk = "1" Then .bt_11_12_FUrk.Image = My.Resources.NM_Info_Yes

            ' ' ' Page 12
            .bt_12_01_BDat.Image = My.Resources.NM_Info_No      ' Beerdegungs Datum
            If p_str_Komm_BDat = "1" Then .bt_12_01_BDat.Image = My.Resources.NM_Info_Yes

            .bt_12_02_BOrt.Image = My.Resources.NM_Info_No      ' Beerdegungs Ort
            If p_str_Komm_BOrt = "1" Then .bt_12_02_BOrt.Image = My.Resources.NM_Info_Yes

            .bt_12_03_Bart.Image = My.Resources.NM_Info_No      ' Beerdegungs Art
            If p_str_Komm_BArt = "1" Then .bt_12_03_Bart.Image = My.Resources.NM_Info_Yes

            .bt_12_09_Priester.Image = My.Resources.NM_Info_No      ' Beerdegungs Priester
            If p_str_Komm_BPriester = "1" Then .bt_12_09_Priester.Image = My.Resources.NM_Info_Yes

            .bt_12_04_Friedhof.Image = My.Resources.NM_Info_No      ' Beerdegungs Friedhof
            If p_str_Komm_Friedhof = "1" Then .bt_12_04_Friedhof.Image = My.Resources.NM_Info_Yes

            .bt_12_05_Grablage.Image = My.Resources.NM_Info_No      ' Beerdegungs Grablage
            If p_str_Komm_Grablage = "1" Then .bt_12_05_Grablage.Image = My.Resources.NM_Info_Yes

            .bt_12_06_TodUr.Image = My.Resources.NM_Info_No      ' Todesursache
            If p_str_Komm_TodUrsache = "1" Then .bt_12_06_TodUr.Image = My.Resources.NM_Info_Yes

            .bt_12_07_StUrk.Image = My.Resources.NM_Info_No          ' Sterbe Urkunde 1
            If p_str_Komm_BUrk1 = "1" Then .bt_12_07_StUrk.Image = My.Resources.NM_Info_Yes

            .bt_12_08_StUrk2.Image = My.Resources.NM_Info_No          ' Sterbe Urkunde 2
            If p_str_Komm_BUrk2 = "1" Then .bt_12_08_StUrk2.Image = My.Resources.NM_Info_Yes

            ' ' ' Page 13
            .bt_13_01_Dat1.Image = My.Resources.NM_Info_No      ' Ehe Datum 1
            If p_str_Komm_EDat1 = "1" Then .bt_13_01_Dat1.Image = My.Resources.NM_Info_Yes

            .bt_13_02_Ort1.Image = My.Resources.NM_Info_No      ' Ehe Ort 1
            If p_str_Komm_EOrt1 = "1" Then .bt_13_02_Ort1.Image = My.Resources.NM_Info_Yes

            .bt_13_03_Beamter.Image = My.Resources.NM_Info_No      ' Ehe Beamter
            If p_str_Komm_EBeamt = "1" Then .bt_13_03_Beamter.Image = My.Resources.NM_Info_Yes

            .bt_13_04_Urk1.Image = My.Resources.NM_Info_No      ' Ehe Urkunde 1
            If p_str_Komm_EUrk1 = "1" Then .bt_13_04_Urk1.Image = My.Resources.NM_Info_Yes

            .bt_13_06_Dat2.Image = My.Resources.NM_Info_No      ' Ehe Datum 2
            If p_str_Komm_EDat2 = "1" Then .bt_13_06_Dat2.Image = My.Resources.NM_Info_Yes

            .bt_13_07_Ort2.Image = My.Resources.NM_Info_No      ' Ehe Ort 2
            If p_str_Komm_EOrt2 = "1" Then .bt_13_07_Ort2.Image = My.Resources.NM_Info_Yes

            .bt_13_08_Kirche.Image = My.Resources.NM_Info_No      ' Ehe Kirche
            If p_str_Komm_EKirche = "1" Then .bt_13_08_Kirche.Image = My.Resources.NM_Info_Yes

            .bt_13_09_Priester.Image = My.Resources.NM_Info_No      ' Ehe Priester
            If p_str_Komm_EPriester = "1" Then .bt_13_09_Priester.Image = My.Resources.NM_Info_Yes

            .bt_13_10_Urk2.Image = My.Resources.NM_Info_No      ' Ehe Urkunde 2
            If p_str_Komm_EUrk2 = "1" Then .bt_13_10_Urk2.Image = My.Resources.NM_Info_Yes

            .bt_13_12_Dat3.Image = My.Resources.NM_Info_No      ' Ehe Datum 3
            If p_str_Komm_EDat3 = "1" Then .bt_13_12_Dat3.Image = My.Resources.NM_Info_Yes

            .bt_13_13_Urk3.Image = My.Resources.NM_Info_No      ' Ehe Urkunde 3
            If p_str_Komm_EUrk3 = "1" Then .bt_13_13_Urk3.Image = My.Resources.NM_Info_Yes

        End With
    End Sub
    ''' <summary>
    ''' Rebuilds the spouse grid and partner list from the te_* arrays and loads page 13 for the
    ''' first spouse. For each entry, Color_Geschlecht picks the colour, Mask_Out_HFeld builds the
    ''' one-line summary kept in str_EFeld and in the list box, and Erm_HDat builds the grid dates.
    ''' Only index 0 triggers Person_Read_EheDaten and Mask_Out_Ehe, so page 13 opens on the first
    ''' spouse in array order, not in grid sort order. With no spouses, the partner fields are
    ''' blanked and the marriage buttons hidden.
    ''' </summary>
    Public Shared Sub Mask_Out_Grid_Ehe()
        '------------------------------------------------
        ' Die Ehen ausgeben  
        '------------------------------------------------
        With GalvaTor
            .lby_13_Partner.Items.Clear()
            .dgv_Ehen.Rows.Clear()
            ' ReDim with int_Ehe at -1 yields an empty array, so the case with no spouse works;
            ' otherwise there is one slot for each index from 0 to int_Ehe.
            ReDim str_EFeld(int_Ehe)

            ' Die mögliche Ehefrau/Mann finden
            If Not int_Ehe < 0 Then
                ' The marriage buttons are shown once before the loop, since this branch
                ' guarantees at least one spouse.
                Call Mask_Out_Button_Ehe(True)

                For i As Integer = 0 To int_Ehe
                    r_lng_ID = te_lng_ID(i)
                    r_str_Name = te_str_Name(i)
                    r_str_GebName = te_str_GebName(i)
                    r_str_Vorname = te_str_Vorname(i)
                    r_str_GOrt = te_str_GOrt(i)
                    r_str_GDat_JJ = te_str_GDat_JJ(i)
                    r_str_GDat_MM = te_str_GDat_MM(i)
                    r_str_GDat_TT = te_str_GDat_TT(i)
                    r_str_SDat_JJ = te_str_SDat_JJ(i)
                    r_str_SDat_MM = te_str_SDat_MM(i)
                    r_str_SDat_TT = te_str_SDat_TT(i)
                    r_str_SOrt = te_str_SOrt(i)
                    r_str_Geschl = te_str_Geschl(i)

                    Call Color_Geschlecht()
                    ' Mask_Out_HFeld also blanks r_str_GebName when it equals the surname. The
                    ' grid row added below therefore shows an empty birth name in that case too.
                    Call Mask_Out_HFeld()

                    str_EFeld(i) = str_HFeld
                    Call Erm_HDat() ' den Hilfsdatum zusammen setzen

                    With .dgv_Ehen
                        .Rows.Add(r_lng_ID.ToString("###0"), r_str_Name, r_str_GebName, r_str_Vorname, str_HDat1, str_HDat2, str_HDat3)
                        .Rows(i).DefaultCellStyle.ForeColor = col_tx_Geschl
                    End With

                    ' List entry i matches str_EFeld(i) and te_*(i), so a position in the list
                    ' maps straight back to the arrays.
                    .lby_13_Partner.Items.Add(str_HFeld)

                    ' Beim ersten Eintrag, d.h. Index = "0", den Defaultwert eintragen
                    If i = 0 Then
                        .tx_13_Partner.Text = r_lng_ID.ToString
                        .lbx_15_Partner.Text = str_EFeld(i)

                        ' p_int_Ehe41 receives the first spouse's ID before Person_Read_EheDaten
                        ' is called. Mask_Out_Ehe then shows the p_str_E* marriage fields as they
                        ' stand after that call.
                        p_int_Ehe41 = r_lng_ID
                        Call Cls_02_DB_Person_Read.Person_Read_EheDaten()

                        Call Mask_Out_Ehe()
                    End If
                Next
            Else
                ' Without a spouse, the partner box and label are emptied and all thirteen
                ' marriage buttons are hidden.
                .tx_13_Partner.Text = ""
                .lbx_15_Partner.Text = ""
                Call Mask_Out_Button_Ehe(False)

            End If
        End With

        ' Nun die Infos der Farbcodierung setzen
        '----------------------------------------
        Call Cls_09_Mask_Person.Mask_Out_Komm_Ehe() '   Die Farbcodierung setzen

    End Sub
    ''' <summary>
    ''' Paints a page-13 marker button col_info2 for each marriage flag equal to "1". Like
    ''' Mask_Out_Komm, it never restores col_info1, which is left to Mask_Clear_Ehe, and it does not
    ''' touch the button images.
    ''' </summary>
    Public Shared Sub Mask_Out_Komm_Ehe()
        '--------------------------------------------
        ' Den Mangel feststellen im Hinblick auf be- oder unstimmte Daten
        '--------------------------------------------
        With GalvaTor
            If p_str_Komm_EDat1 = "1" Then .bt_13_01_Dat1.BackColor = col_info2
            If p_str_Komm_EOrt1 = "1" Then .bt_13_02_Ort1.BackColor = col_info2
            If p_str_Komm_EBeamt = "1" Then .bt_13_03_Beamter.BackColor = col_info2
            If p_str_Komm_EUrk1 = "1" Then .bt_13_04_Urk1.BackColor = col_info2
            If p_str_Komm_EDat2 = "1" Then .bt_13_06_Dat2.BackColor = col_info2
            If p_str_Komm_EOrt2 = "1" Then .bt_13_07_Ort2.BackColor = col_info2
            If p_str_Komm_EKirche = "1" Then .bt_13_08_Kirche.BackColor = col_info2
            If p_str_Komm_EPriester = "1" Then .bt_13_09_Priester.BackColor = col_info2
            If p_str_Komm_EUrk2 = "1" Then .bt_13_10_Urk2.BackColor = col_info2
            If p_str_Komm_EDat3 = "1" Then .bt_13_12_Dat3.BackColor = col_info2
            If p_str_Komm_EUrk3 = "1" Then .bt_13_13_Urk3.BackColor = col_info2
        End With      ' NM_Ahnnen    

    End Sub
    ''' <summary>
    ''' Shows or hides all thirteen page-13 buttons at once, including the witness buttons
    ''' bt_13_05_TZ1 and bt_13_11_TZ2, which have no marker flag here. Mask_Out_Grid_Ehe passes True
    ''' when spouses exist and False otherwise.
    ''' </summary>
    Public Shared Sub Mask_Out_Button_Ehe(btn_Vis As Boolean)
        '--------------------------------------------
        ' Die Buttons der Ehe ein- oder ausblenden
        '--------------------------------------------
        With GalvaTor
            .bt_13_01_Dat1.Visible = btn_Vis
            .bt_13_02_Ort1.Visible = btn_Vis
            .bt_13_03_Beamter.Visible = btn_Vis
            .bt_13_04_Urk1.Visible = btn_Vis
            .bt_13_05_TZ1.Visible = btn_Vis
            .bt_13_06_Dat2.Visible = btn_Vis
            .bt_13_07_Ort2.Visible = btn_Vis
            .bt_13_08_Kirche.Visible = btn_Vis
            .bt_13_09_Priester.Visible = btn_Vis
            .bt_13_10_Urk2.Visible = btn_Vis
            .bt_13_11_TZ2.Visible = btn_Vis
            .bt_13_12_Dat3.Visible = btn_Vis
            .bt_13_13_Urk3.Visible = btn_Vis
        End With      ' NM_Ahnnen    

    End Sub

    ''' <summary>
    ''' Rebuilds the siblings grid from tg_* and sorts it by the birth key in column 6. Column 7
    ''' stores r_str_Geschl, so the sex code moves with its row through the sort. After sorting,
    ''' Rows(i) no longer matches tg_*(i), so the second loop reads the code from each row's column
    ''' 7 and recolours cells 0 to 6 one by one.
    ''' </summary>
    Public Shared Sub Mask_Out_Grid_Geschwister()
        '-----------------------------------------
        ' Alle Geschwister laden
        '-----------------------------------------
        With GalvaTor.dgv_Geschwister
            .Rows.Clear()

            ' int_Ges is the last valid index, so -1 leaves the grid empty, though the sort and
            ' colour steps below still run.
            If int_Ges > -1 Then
                For i As Integer = 0 To int_Ges
                    r_lng_ID = tg_lng_ID(i)
                    r_str_Name = tg_str_Name(i)
                    r_str_GebName = tg_str_GebName(i)
                    r_str_Vorname = tg_str_Vorname(i)
                    r_str_GOrt = tg_str_GOrt(i)
                    r_str_GDat_JJ = tg_str_GDat_JJ(i)
                    r_str_GDat_MM = tg_str_GDat_MM(i)
                    r_str_GDat_TT = tg_str_GDat_TT(i)
                    r_str_SDat_JJ = tg_str_SDat_JJ(i)
                    r_str_SDat_MM = tg_str_SDat_MM(i)
                    r_str_SDat_TT = tg_str_SDat_TT(i)
                    r_str_Geschl = tg_str_Geschl(i)

                    Call Cls_09_Mask_Person.Color_Geschlecht()
                    Call Cls_09_Mask_Person.Erm_HDat() ' den Hilfsdatum zusammen setzen

                    ' RowsDefaultCellStyle is the grid-wide default, so it ends up holding the
                    ' colour of the last sibling. The row style set on the next statement decides
                    ' each row's colour until the cell styles below override it.
                    .RowsDefaultCellStyle.ForeColor = col_tx_Geschl
                    ' Eight values are added here; the eighth, the sex code, is what the
                    ' recolouring loop reads back after sorting. The ID format "####0" prints 123
                    ' as "123".
                    .Rows.Add(r_lng_ID.ToString("####0"), r_str_Name, r_str_GebName, r_str_Vorname, str_HDat1, str_HDat2, str_HDat3, r_str_Geschl)
                    .Rows(i).DefaultCellStyle.ForeColor = col_tx_Geschl
                Next
            End If

            ' Sortierung der Geschwister
            '--------------------------
            .Sort(GalvaTor.dgv_Geschwister.Columns(6), System.ComponentModel.ListSortDirection.Ascending)

        End With

        ' Sortierung der Geschwister
        '--------------------------
        Call GalvaTor.dgv_Geschwister.Sort(GalvaTor.dgv_Geschwister.Columns(6), System.ComponentModel.ListSortDirection.Ascending)
        ' Rows(i) here is the row now at position i after the sort, which may belong to a
        ' different sibling than tg_*(i). With int_Ges at -1 the loop runs zero times.
        With GalvaTor.dgv_Geschwister
            For i As Integer = 0 To int_Ges
                ' - Um die Stern nach hinten zu sortieren und die Farbe zu verteilen. Jedoch wenn der Filter aktiv ist, steht von der Liste:
                '   r_str_Geschl der falsche Wert da and er wird übertragen.
                '   Deshalb hier getrennt geholt.
                r_str_Geschl = CStr(.Rows(i).Cells(7).Value)
                Call Cls_09_Mask_Person.Color_Geschlecht()

                ' Cell styles take precedence over the row style, so colouring cells 0 to 6 sets
                ' the final colour from column 7's code. A row holding "F" gets col_tx_Frau,
                ' whichever sibling held index i before the sort.
                For idx_1 As Integer = 0 To 6
                    .Rows(i).Cells(idx_1).Style.ForeColor = col_tx_Geschl
                Next
            Next
        End With    ' GalvaTor.dgv_Geschwister

    End Sub
    ''' <summary>
    ''' Rebuilds the children grid from tk_* in array order. Rows take their colour from
    ''' Color_Geschlecht and their date strings from Erm_HDat, and Mask_Out_Person sorts the grid on
    ''' column 6, the birth key, afterwards.
    ''' </summary>
    Public Shared Sub Mask_Out_Grid_Kinder()
        '------------------------------------------
        ' 1. Alle Kinder ausgeben 
        '------------------------------------------
        With GalvaTor.dgv_Kinder
            .Rows.Clear()

            ' Hier die Kinder dabei haben
            If Not int_Kind < 0 Then
                For i As Integer = 0 To int_Kind
                    r_lng_ID = tk_lng_ID(i)
                    r_str_Name = tk_str_Name(i)
                    r_str_GebName = tk_str_GebName(i)
                    r_str_Vorname = tk_str_Vorname(i)
                    r_str_GOrt = tk_str_GOrt(i)
                    r_str_GDat_JJ = tk_str_GDat_JJ(i)
                    r_str_GDat_MM = tk_str_GDat_MM(i)
                    r_str_GDat_TT = tk_str_GDat_TT(i)
                    r_str_SDat_JJ = tk_str_SDat_JJ(i)
                    r_str_SDat_MM = tk_str_SDat_MM(i)
                    r_str_SDat_TT = tk_str_SDat_TT(i)
                    r_str_Geschl = tk_str_Geschl(i)

                    Call Cls_09_Mask_Person.Color_Geschlecht()
                    Call Cls_09_Mask_Person.Erm_HDat() ' den Hilfsdatum zusammen setzen

                    .Rows.Add(r_lng_ID.ToString("###0"), r_str_Name, r_str_GebName, r_str_Vorname, str_HDat1, str_HDat2, str_HDat3)
                    ' Rows(i) is the row just added, because the grid was cleared first and is
                    ' sorted only after Mask_Out_Person has filled all pages.
                    .Rows(i).DefaultCellStyle.ForeColor = col_tx_Geschl
                Next
            End If

        End With    ' dgv_Kinder

    End Sub

    ''' <summary>
    ''' Builds three date strings from the shared r_* date parts: str_HDat1 is the birth date as
    ''' TT.MM.JJ, str_HDat2 the death date as TT.MM.JJ, and str_HDat3 the birth date as JJ.MM.TT,
    ''' which is the key the grids sort on. All three are cleared first, so an entry without dates
    ''' does not inherit the previous entry's strings.
    ''' </summary>
    Public Shared Sub Erm_HDat()
        '-------------------------------------------
        ' Den Hilfsdatum zusammen setzen
        '-------------------------------------------
        str_HDat1 = ""
        str_HDat2 = ""
        str_HDat3 = ""

        ' A date is used when any part compares above blanks, two spaces for day and month and
        ' four for the year, so empty parts do not count. Example: TT "05", MM "03" and JJ "1890"
        ' give str_HDat1 "05.03.1890" and str_HDat3 "1890.03.05". As text, this key orders by
        ' year, then month, then day, as long as the parts have a fixed width. Empty keys sort
        ' first.
        If r_str_GDat_TT > "  " Or r_str_GDat_MM > "  " Or r_str_GDat_JJ > "    " Then
            str_HDat1 = r_str_GDat_TT & "." & r_str_GDat_MM & "." & r_str_GDat_JJ
            str_HDat3 = r_str_GDat_JJ & "." & r_str_GDat_MM & "." & r_str_GDat_TT
        End If
        ' The death date gets no sort key; it only fills str_HDat2 under the same blank test.
        If r_str_SDat_TT > "  " Or r_str_SDat_MM > "  " Or r_str_SDat_JJ > "    " Then str_HDat2 = r_str_SDat_TT & "." & r_str_SDat_MM & "." & r_str_SDat_JJ

    End Sub
    ''' <summary>
    ''' Writes the current marriage onto page 13: the three dates, the places, certificate sources 9
    ''' to 11, and the official, priest and church. As elsewhere, each date-kind index is set to 0
    ''' in the shared field when all its parts are empty, before the combo box text is looked up in
    ''' str_Para_DA. Mask_Clear_Ehe calls this after emptying the fields, so the page then shows
    ''' blanks and str_Para_DA(0) in all three combo boxes.
    ''' </summary>
    Public Shared Sub Mask_Out_Ehe()
        '------------------------------------------------------------
        ' Eintragung der Daten zur Ehe aus der Eheklasse
        '------------------------------------------------------------
        With GalvaTor
            .tx_13_Dat1_TT.Text = p_str_EDat1_TT
            .tx_13_Dat1_MM.Text = p_str_EDat1_MM
            .tx_13_Dat1_JJ.Text = p_str_EDat1_JJ
            ' Die Articulation von Null llass die Combobox auf Null springen
            ' Deshlab ans Ende des Uhrsprungs, weil via Klasse die Werte geholt werden
            If p_str_EDat1_TT = "" And p_str_EDat1_MM = "" And p_str_EDat1_JJ = "" Then p_int_EDat1_Art = 0
            .cbx_13_EDat1_Art.Text = str_Para_DA(p_int_EDat1_Art)

            .tx_13_Dat2_TT.Text = p_str_EDat2_TT
            .tx_13_Dat2_MM.Text = p_str_EDat2_MM
            .tx_13_Dat2_JJ.Text = p_str_Edat2_JJ
            ' Die Articulation von Null llass die Combobox auf Null springen
            ' Deshlab ans Ende des Uhrsprungs, weil via Klasse die Werte geholt werden
            If p_str_EDat2_TT = "" And p_str_EDat2_MM = "" And p_str_Edat2_JJ = "" Then p_int_EDat2_Art = 0
            .cbx_13_EDat2_Art.Text = str_Para_DA(p_int_EDat2_Art)

            .tx_13_Dat3_TT.Text = p_str_EDat3_TT
            .tx_13_Dat3_MM.Text = p_str_EDat3_MM
            .tx_13_Dat3_JJ.Text = p_str_EDat3_JJ
            ' Die Articulation von Null llass die Combobox auf Null springen
            ' Deshlab ans Ende des Uhrsprungs, weil via Klasse die Werte geholt werden
            If p_str_EDat3_TT = "" And p_str_EDat3_MM = "" And p_str_EDat3_JJ = "" Then p_int_EDat3_Art = 0
            .cbx_13_EDat3_Art.Text = str_Para_DA(p_int_EDat3_Art)

            .tx_13_Ort1.Text = p_str_EOrt1
            .tx_13_Ort2.Text = p_str_EOrt2
            .lbl_13_IUrk1.Text = p_str_Quelle(9)
            .lbl_13_IUrk2.Text = p_str_Quelle(10)
            .lbl_13_IUrk3.Text = p_str_Quelle(11)

            .tx_13_Beamter.Text = p_str_EBeamter
            .tx_13_Priester.Text = p_str_EPriester
            .tx_13_Kirche.Text = p_str_EKirche

        End With

    End Sub
    ''' <summary>
    ''' Builds a one-line summary of the person in the r_* fields into str_HFeld. It starts with the
    ''' ID, two spaces and the surname, then adds the birth name, first name, birth date and place,
    ''' and death date and place, each only if non-empty. Example: ID 12, N, G, V, born 05.03.1890
    ''' in O1 and died 01.01.1950 in O2 gives "12  N, G, V, * 05.03.1890, O1, + 01.01.1950, O2". It
    ''' empties r_str_GebName when it equals the surname, and callers reading r_* afterwards see
    ''' that change.
    ''' </summary>
    Public Shared Sub Mask_Out_HFeld()
        '----------------------------------------
        ' Das Hilfsfeld zusammen setzen
        '----------------------------------------
        ' Bei Gleichheit von Name und geb. Name das geb.-Feld löschen
        '------------------------------------------------------------
        If r_str_Name = r_str_GebName Then r_str_GebName = ""
        str_HFeld = ""
        str_HFeld = r_lng_ID.ToString("###0") & "  " & r_str_Name
        If r_str_GebName > vbNullString Then str_HFeld = str_HFeld & ", " & r_str_GebName
        If r_str_Vorname > vbNullString Then str_HFeld = str_HFeld & ", " & r_str_Vorname
        ' Unlike Erm_HDat, a date part counts here as soon as it is non-empty, so a part holding
        ' only spaces already adds the date.
        If r_str_GDat_JJ > vbNullString Or r_str_GDat_MM > vbNullString Or r_str_GDat_TT > vbNullString Then str_HFeld = str_HFeld & ", * " & r_str_GDat_TT & "." & r_str_GDat_MM & "." & r_str_GDat_JJ
        If r_str_GOrt > vbNullString Then str_HFeld = str_HFeld & ", " & r_str_GOrt
        If r_str_SDat_JJ > vbNullString Or r_str_SDat_MM > vbNullString Or r_str_SDat_TT > vbNullString Then str_HFeld = str_HFeld & ", + " & r_str_SDat_TT & "." & r_str_SDat_MM & "." & r_str_SDat_JJ
        If r_str_SOrt > vbNullString Then str_HFeld = str_HFeld & ", " & r_str_SOrt

    End Sub
    ''' <summary>
    ''' Resets the shared person state before a new person is entered. Tab flags go to 0, parent
    ''' labels to empty, IDs to 0, all p_* text values to empty, all date kinds to 0, and sources 0
    ''' to 12 to empty; then the markers and the marriage are reset through Mask_Clear_Komm and
    ''' Mask_Clear_Ehe. Apart from the parent labels, marker colours and page 13, the pages and
    ''' grids keep their content until Mask_Out_Person runs. p_str_Quelle must have at least 13
    ''' entries.
    ''' </summary>
    Public Shared Sub Mask_Clear()
        '----------------------------------------
        ' Bereiche der Maske löschen
        ' Wird aufgerufen via neuer Ahnen
        '----------------------------------------

        ' Tabs löschen
        '-------------
        int_Merk_Tab_Grund = 0
        ' With every tab flag at 0, the next Mask_Reiter shows all captions plain in the default
        ' colour.
        int_Merk_Tab_Anschr = 0
        int_Merk_Tab_Beerd = 0
        int_Merk_Tab_Beruf = 0
        int_Merk_Tab_Ehe = 0
        int_Merk_Tab_Paten = 0
        int_Merk_Tab_Taufe = 0
        int_Merk_Tab_Text = 0

        With GalvaTor
            .lbx_01_Vater1.Text = ""
            .lbx_01_Vater2.Text = ""
            .lbx_01_Mutter1.Text = ""
            .lbx_01_Mutter2.Text = ""
        End With
        ' Daten löschen
        '--------------
        p_int_ID = 0
        p_int_Mutter = 0
        p_int_Vater = 0

        p_str_Name = ""
        p_str_GebName = ""
        p_str_NameZ = ""
        p_str_Vorname = ""
        p_str_Rufname = ""
        p_str_SpitzN = ""
        p_str_Titel = ""
        p_str_Geschl = ""
        p_str_Konf = ""
        p_str_GDat_TT = ""
        p_str_GDat_MM = ""
        p_str_GDat_JJ = ""
        p_int_GArt = 0
        p_str_GOrt = ""
        p_str_GUrk = ""
        p_str_SDat_TT = ""
        p_str_SDat_MM = ""
        p_str_SDat_JJ = ""
        p_int_SArt = 0
        p_str_SOrt = ""
        p_str_SUrk = ""
        p_str_TDat_TT = ""
        p_str_TDat_MM = ""
        p_str_TDat_JJ = ""
        p_int_TDat_Art = 0
        p_str_TOrt = ""
        p_str_TKirche = ""
        p_str_TUrk = ""
        p_str_TPriester = ""
        p_str_FDat_TT = ""
        p_str_FDat_MM = ""
        p_str_FDat_JJ = ""
        p_int_FDat_Art = 0
        p_str_FOrt = ""
        p_str_FKirche = ""
        p_str_FUrk = ""
        p_str_FPriester = ""
        p_str_TBemerk = ""
        p_str_BDat_TT = ""
        p_str_BDat_MM = ""
        p_str_BDat_JJ = ""
        p_int_BDat_Art = 0
        p_str_BOrt = ""
        p_str_Friedhof = ""
        p_str_BPriester = ""
        p_str_Grablage = ""
        p_str_BUrk1 = ""
        p_str_BUrk2 = ""
        p_str_BArt = ""
        p_str_TodUrsache = ""
        p_str_BBemerk = ""

        ' Indexes 0 to 12 cover every source slot read by the output routines, which use 1 to 11.
        For i As Integer = 0 To 12
            p_str_Quelle(i) = ""
        Next

        '   Die gelben Fragezeichen löschen
        Call Mask_Clear_Komm()

        '   Die Ehe löschen
        Call Mask_Clear_Ehe()

    End Sub
    ''' <summary>
    ''' Sets every person marker flag for pages 10 to 12 to "0" and paints their buttons back to
    ''' col_info1, including bt_11_07_TaufPaten, which Mask_Out_Komm does not colour. Button images
    ''' stay as they are until Mask_Out_Komm resets them to NM_Info_No on its next run. Page-13
    ''' flags and buttons are handled by Mask_Clear_Ehe.
    ''' </summary>
    Public Shared Sub Mask_Clear_Komm()
        '----------------------------------------
        ' Komm-Werte löschen
        '----------------------------------------
        p_str_Komm_Name = "0"
        p_str_Komm_NameZ = "0"
        p_str_Komm_GebName = "0"
        p_str_Komm_Vorname = "0"
        p_str_Komm_Rufname = "0"
        p_str_Komm_SpitzN = "0"
        p_str_Komm_GDat = "0"
        p_str_Komm_GOrt = "0"
        p_str_Komm_Geb1 = "0"
        p_str_Komm_Geb2 = "0"
        p_str_Komm_SDat = "0"
        p_str_Komm_SOrt = "0"
        p_str_Komm_Sterb1 = "0"
        p_str_Komm_Sterb2 = "0"
        p_str_Komm_Titel = "0"
        ' Taufe
        p_str_Komm_TDat = "0"
        p_str_Komm_TOrt = "0"
        p_str_Komm_TKirch = "0"        ' Die Kirche in der man getauft wurde
        p_str_Komm_TPriester = "0"     ' Der Priester
        p_str_Komm_TUrk = "0"          ' Die Urkunde
        ' Firmung
        p_str_Komm_FDat = "0"
        p_str_Komm_FOrt = "0"
        p_str_Komm_FKirche = "0"        ' Die Kirche in der man gefirmt wurde
        p_str_Komm_FPriester = "0"     ' Der Priester
        p_str_Komm_FUrk = "0"          ' Die Urkunde
        p_str_Komm_TKonf = "0"
        ' Beerdigung
        p_str_Komm_BDat = "0"
        p_str_Komm_BOrt = "0"
        p_str_Komm_BArt = "0"
        p_str_Komm_BPriester = "0"
        p_str_Komm_Friedhof = "0"
        p_str_Komm_Grablage = "0"
        p_str_Komm_TodUrsache = "0"
        p_str_Komm_BUrk1 = "0"
        p_str_Komm_BUrk2 = "0"

        ' Restoring col_info1 here gives Mask_Out_Komm, which only paints flagged buttons, a clean
        ' starting state for the next person.
        With GalvaTor
            .bt_10_01_Name.BackColor = col_info1
            .bt_10_03_NameZ.BackColor = col_info1
            .bt_10_02_GebName.BackColor = col_info1
            .bt_10_04_Vorname.BackColor = col_info1
            .bt_10_05_Rufname.BackColor = col_info1
            .bt_10_06_Spitzn.BackColor = col_info1
            .bt_10_07_Titel.BackColor = col_info1
            .bt_10_08_GDat.BackColor = col_info1
            .bt_10_09_Geb.BackColor = col_info1
            .bt_10_10_GUrk.BackColor = col_info1
            .bt_10_11_Gurk2.BackColor = col_info1
            .bt_10_12_SDat.BackColor = col_info1
            .bt_10_13_Sterb.BackColor = col_info1
            .bt_10_14_SUrk.BackColor = col_info1
            .bt_10_15_SUrk2.BackColor = col_info1
            ' Page 11
            .bt_11_01_Tauf_Dat.BackColor = col_info1
            .bt_11_02_Tauf_Ort.BackColor = col_info1
            .bt_11_03_Tauf_Kirche.BackColor = col_info1
            .bt_11_04_Konf.BackColor = col_info1
            .bt_11_05_Priester.BackColor = col_info1
            .bt_11_06_Tauf_Urk.BackColor = col_info1
            .bt_11_07_TaufPaten.BackColor = col_info1
            .bt_11_08_FDat.BackColor = col_info1
            .bt_11_09_FOrt.BackColor = col_info1
            .bt_11_10_FKirche.BackColor = col_info1
            .bt_11_11_FPriester.BackColor = col_info1
            .bt_11_12_FUrk.BackColor = col_info1
            ' Page 12
            .bt_12_01_BDat.BackColor = col_info1
            .bt_12_02_BOrt.BackColor = col_info1
            .bt_12_03_Bart.BackColor = col_info1
            .bt_12_04_Friedhof.BackColor = col_info1
            .bt_12_05_Grablage.BackColor = col_info1
            .bt_12_06_TodUr.BackColor = col_info1
            .bt_12_07_StUrk.BackColor = col_info1
            .bt_12_08_StUrk2.BackColor = col_info1
            .bt_12_09_Priester.BackColor = col_info1
        End With    ' GalvaTor

    End Sub
    ''' <summary>
    ''' Empties every marriage value and date kind, sets the marriage marker flags to "0" and
    ''' restores col_info1 on the page-13 marker buttons. It then calls Mask_Out_Ehe to write the
    ''' emptied values onto the page. The witness flags p_str_Komm_ETZ1 and ETZ2 are cleared with
    ''' the rest, although no button colour in these routines depends on them.
    ''' </summary>
    Public Shared Sub Mask_Clear_Ehe()
        '-------------------------------------------------
        ' Alle Ehe Werte löschen
        '-------------------------------------------------
        p_str_EBeamter = ""
        p_str_EDat1_JJ = ""
        p_str_EDat1_MM = ""
        p_str_EDat1_TT = ""
        p_str_Edat2_JJ = ""
        p_str_EDat2_MM = ""
        p_str_EDat2_TT = ""
        p_str_EDat3_JJ = ""
        p_str_EDat3_MM = ""
        p_str_EDat3_TT = ""

        ' Date kind 0 matches the value Mask_Out_Ehe forces for dates whose three parts are all
        ' empty.
        p_int_EDat1_Art = 0
        p_int_EDat2_Art = 0
        p_int_EDat3_Art = 0

        p_str_EKirche = ""
        p_str_EPriester = ""
        p_str_EOrt1 = ""
        p_str_EOrt2 = ""
        p_str_EUrk1 = ""
        p_str_EUrk2 = ""
        p_str_EUrk3 = ""
        p_str_E_Bemerk = ""

        ' Die FarbMarkierung löschen
        '---------------------------
        p_str_Komm_EDat1 = "0"
        p_str_Komm_EDat2 = "0"
        p_str_Komm_EDat3 = "0"
        p_str_Komm_EOrt1 = "0"
        p_str_Komm_EOrt2 = "0"
        p_str_Komm_EUrk1 = "0"
        p_str_Komm_EUrk2 = "0"
        p_str_Komm_EUrk3 = "0"
        p_str_Komm_EBeamt = "0"
        p_str_Komm_EKirche = "0"
        p_str_Komm_ETZ1 = "0"
        p_str_Komm_ETZ2 = "0"
        p_str_Komm_EPriester = "0"

        '   Die gelben Fragezeichen löschen
        With GalvaTor
            .bt_13_01_Dat1.BackColor = col_info1
            .bt_13_02_Ort1.BackColor = col_info1
            .bt_13_03_Beamter.BackColor = col_info1
            .bt_13_04_Urk1.BackColor = col_info1
            .bt_13_06_Dat2.BackColor = col_info1
            .bt_13_07_Ort2.BackColor = col_info1
            .bt_13_08_Kirche.BackColor = col_info1
            .bt_13_09_Priester.BackColor = col_info1
            .bt_13_10_Urk2.BackColor = col_info1
            .bt_13_12_Dat3.BackColor = col_info1
            .bt_13_13_Urk3.BackColor = col_info1
        End With    ' GalvaTor

        ' Mask_Out_Ehe must run after the fields are emptied; called earlier, page 13 would keep
        ' showing the previous marriage's texts.
        Call Mask_Out_Ehe()     ' Die Felder löschen
    End Sub
    ''' <summary>
    ''' Sets col_tx_Geschl from r_str_Geschl: "F" gives col_tx_Frau, and every other value,
    ''' including an empty code, gives col_tx_Mann. Callers must set r_str_Geschl first and read
    ''' col_tx_Geschl before the next call overwrites it.
    ''' </summary>
    Public Shared Sub Color_Geschlecht()
        '-----------------------------------------
        col_tx_Geschl = col_tx_Mann
        If r_str_Geschl = "F" Then col_tx_Geschl = col_tx_Frau

    End Sub

End Class
