''' <summary>
''' Maintains the parameter table a00_Para from the GalvaTor_Para form: date kinds (type 5),
''' confessions (type 3), age limits in fixed rows 9 to 13, and the documentation path in row 8.
''' Nothing is passed as arguments; values travel through shared fields of Cls_00_Def (int_SubTyp,
''' str_t1, str_t2, int_High_Para, mySelect) between form handlers and Cls_02_DB. A typical add runs
''' Para_Neu, then a *_DB_Insert that builds the row through Para00_Insert, reloads the cached
''' arrays with a Cls_02_DB table routine, and refills the grid with a *_Load. An edit first runs a
''' *_Update that copies the grid row into the shared fields, so the later save knows its target.
''' </summary>
Public Class Cls_91_DB_Para

    '#########################################################################################################################
    '   Parametereingabe
    Public Shared Sub Para_Neu(int_N As Integer)
        ' Only the first input line is shown at first; a second line is added below for
        ' confessions, which need both a short code and a description.
        With GalvaTor_Para
            .lbl_201_Z1.Visible = True
            .tx_201_Z1.Visible = True
            .lbl_201_Z2.Visible = False
            .tx_201_Z2.Visible = False
            .lbl_201_Z3.Visible = False
            .tx_201_Z3.Visible = False

            .bt_201_OK.Visible = True
            'Lfdnr1
            If Cls_00_Def.int_Para_DB = 1 Then     'Datumsart
                If int_N = 1 Then Cls_00_Def.int_High_Para = Cls_00_Def.int_High_Datum + 1
                If int_N = 2 Then Cls_00_Def.int_High_Para = Cls_00_Def.int_High_Konf + 1
                .lbl_201_Lfdnr1.Text = Cls_00_Def.int_High_Para.ToString
            End If

            If int_N = 1 Then
                .lbl_201_Z1.Text = "Bezeichnung"
            End If
            If int_N = 2 Then
                .lbl_201_Z1.Text = "Kürzel"
                .lbl_201_Z2.Text = "Bezeichnung"
                .lbl_201_Z2.Visible = True
                .tx_201_Z2.Visible = True
            End If

            .grp_Ort_Neu.Visible = True
            .tb_Para.Show()
        End With
    End Sub

    '----------------------------------------------------------------------------------------------------------------------
    '   Datumsartbezeichnung ändern
    Public Shared Sub Para_Datum_Update()

        With GalvaTor_Para
            ' Cell 2 holds the description and cell 0 the sub type number, matching the column
            ' order Para_Datum_Load uses.
            .tx_201_Z1.Text = CStr(.dgv_Datum.CurrentRow.Cells(2).Value)
            ' Para_Datum_DB_Update does not set int_SubTyp itself, so this value has to be set
            ' before the save runs.
            Cls_00_Def.int_SubTyp = CInt(.dgv_Datum.CurrentRow.Cells(0).Value)
        End With

    End Sub
    Public Shared Sub Para_Datum_DB_Insert()

        Cls_02_DB.Norm_Help()
        ' Type 5 marks date kinds, and the sub type is the number worked out in Para_Neu.
        Cls_00_Def.int_Para_Typ = 5
        Cls_00_Def.int_SubTyp = Cls_00_Def.int_High_Para
        Cls_00_Def.str_t1 = GalvaTor_Para.tx_201_Z1.Text
        Para00_Insert()

        ' The cached arrays are refreshed before the grid is refilled, because Para_Datum_Load
        ' reads only those arrays and never the table.
        Cls_02_DB.Tab_Datumsart()
        Para_Datum_Load()
    End Sub
    Public Shared Sub Para_Datum_DB_Update()
        Cls_00_Def.str_t1 = GalvaTor_Para.tx_201_Z1.Text
        Cls_02_DB.Para00_Update(4)
        Cls_02_DB.Tab_Datumsart()
        Para_Datum_Load()
    End Sub


    '----------------------------------------------------------------------------------------------------------------------
    '   Konfession ändern
    Public Shared Sub Para_Konf_Update()

        With GalvaTor_Para
            ' This writes the grid row back at once: fields 4 and 5 get the code and description
            ' from cells 2 and 3, one call per field, with no reload afterwards.
            Cls_00_Def.int_SubTyp = CInt(.dgv_Konf.CurrentRow.Cells(0).Value)
            Cls_00_Def.str_t1 = CStr(.dgv_Konf.CurrentRow.Cells(2).Value)
            Cls_00_Def.str_t2 = CStr(.dgv_Konf.CurrentRow.Cells(3).Value)
            Cls_00_Def.int_Para_Feld = 4
            Cls_02_DB.Para00_Update(Cls_00_Def.int_Para_Feld)
            Cls_00_Def.int_Para_Feld = 5
            Cls_02_DB.Para00_Update(Cls_00_Def.int_Para_Feld)
        End With

    End Sub
    Public Shared Sub Para_Konf_DB_Insert()

        Cls_02_DB.Norm_Help()
        Cls_00_Def.int_Para_Typ = 3
        Cls_00_Def.int_SubTyp = Cls_00_Def.int_High_Para
        Cls_00_Def.str_t1 = GalvaTor_Para.tx_201_Z1.Text
        Cls_00_Def.str_t2 = GalvaTor_Para.tx_201_Z2.Text
        Para00_Insert()

        Cls_02_DB.Tab_Konfessionen()
        Para_Konf_Load()
    End Sub
    Public Shared Sub Para_Konf_DB_Update()

        Cls_00_Def.str_t1 = GalvaTor_Para.tx_201_Z1.Text
        Cls_00_Def.str_t2 = GalvaTor_Para.tx_201_Z2.Text
        ' int_SubTyp still comes from the earlier Para_Konf_Update, since this routine does not
        ' set it.
        Cls_02_DB.Para00_Update(4)
        Cls_02_DB.Para00_Update(5)
        Cls_02_DB.Tab_Konfessionen()
        Para_Konf_Load()
    End Sub

    '----------------------------------------------------------------------------------------------------------------------
    '   Altersgrenzen
    Public Shared Sub Para_Altersgrenze_DB_Update()
        With GalvaTor_Para

            'Vater
            Cls_00_Def.dbl_x = 9 : Cls_00_Def.str_Tab = ""
            ' Val reads the leading number, so "18 Jahre" gives 18 and an empty or non-numeric box
            ' gives 0. The number is written as a quoted literal.
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int1 = '" & Val(.tx_202_Vater_Min.Text).ToString & "', "
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int2 = '" & Val(.tx_202_Vater_Max.Text).ToString & "' "
            Cls_00_Def.mySelect.CommandText = "update a00_Para set " & Cls_00_Def.str_Tab & " where a00_ID = " & Cls_00_Def.dbl_x.ToString
            Cls_02_DB.DB_Execute()

            'Mutter
            Cls_00_Def.dbl_x = 10 : Cls_00_Def.str_Tab = ""
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int1 = '" & Val(.tx_202_Mutter_Min.Text).ToString & "', "
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int2 = '" & Val(.tx_202_Mutter_Max.Text).ToString & "' "
            Cls_00_Def.mySelect.CommandText = "update a00_Para set " & Cls_00_Def.str_Tab & " where a00_ID = " & Cls_00_Def.dbl_x.ToString
            Cls_02_DB.DB_Execute()

            'Ehe
            Cls_00_Def.dbl_x = 11 : Cls_00_Def.str_Tab = ""
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int1 = '" & Val(.tx_202_Ehe_Min.Text).ToString & "', "
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int2 = '" & Val(.tx_202_Ehe_Max.Text).ToString & "' "
            Cls_00_Def.mySelect.CommandText = "update a00_Para set " & Cls_00_Def.str_Tab & " where a00_ID = " & Cls_00_Def.dbl_x.ToString
            Cls_02_DB.DB_Execute()

            'Patenschaft
            Cls_00_Def.dbl_x = 12 : Cls_00_Def.str_Tab = ""
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int1 = '" & Val(.tx_202_Pate_Min.Text).ToString & "', "
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int2 = '" & Val(.tx_202_Pate_Max.Text).ToString & "' "
            Cls_00_Def.mySelect.CommandText = "update a00_Para set " & Cls_00_Def.str_Tab & " where a00_ID = " & Cls_00_Def.dbl_x.ToString
            Cls_02_DB.DB_Execute()

            'Zeugenschaft
            Cls_00_Def.dbl_x = 13 : Cls_00_Def.str_Tab = ""
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int1 = '" & Val(.tx_202_Zeuge_Min.Text).ToString & "', "
            Cls_00_Def.str_Tab = Cls_00_Def.str_Tab & "a00_int2 = '" & Val(.tx_202_Zeuge_Max.Text).ToString & "' "
            Cls_00_Def.mySelect.CommandText = "update a00_Para set " & Cls_00_Def.str_Tab & " where a00_ID = " & Cls_00_Def.dbl_x.ToString
            Cls_02_DB.DB_Execute()

        End With
        ' All five rows are written first, and only then are the cached limits reloaded, with a
        ' single call.
        Cls_02_DB.Tab_Altersgrenzen()

    End Sub


    '#########################################################################################################################
    '   Allgemein
    Public Shared Sub Para00_Insert()
        ' DB_Tab_High is expected to leave the current highest a00_ID in dbl_Max_ID. The new row
        ' takes the next ID, so 41 becomes 42.
        Cls_02_DB.DB_Tab_High("a00_ID", "a00_Para")

        Cls_00_Def.dbl_Max_ID += 1
        ' Nine quoted values follow: ID, type, sub type, P1 to P3, and t1 to t3. Their order has
        ' to match the column list in str_DBS_a00.
        Cls_00_Def.str_DBD_a00 = " values ('" & Cls_00_Def.dbl_Max_ID.ToString & "',"
        Cls_00_Def.str_DBD_a00 = Cls_00_Def.str_DBD_a00 & "'" & Cls_00_Def.int_Para_Typ.ToString & "',"
        Cls_00_Def.str_DBD_a00 = Cls_00_Def.str_DBD_a00 & "'" & Cls_00_Def.int_SubTyp.ToString & "',"
        ' Neither insert routine here sets P1 to P3 or t3. They carry whatever Norm_Help, which
        ' both routines call first, leaves in them.
        Cls_00_Def.str_DBD_a00 = Cls_00_Def.str_DBD_a00 & "'" & Cls_00_Def.int_P1.ToString & "',"
        Cls_00_Def.str_DBD_a00 = Cls_00_Def.str_DBD_a00 & "'" & Cls_00_Def.int_P2.ToString & "',"
        Cls_00_Def.str_DBD_a00 = Cls_00_Def.str_DBD_a00 & "'" & Cls_00_Def.int_P3.ToString & "',"
        ' Single quotes in the text are doubled, so "St. Peter's" is stored as "St. Peter''s" and
        ' does not end the literal early.
        Cls_00_Def.str_DBD_a00 = Cls_00_Def.str_DBD_a00 & "'" & Replace(Cls_00_Def.str_t1, "'", "''") & "',"
        Cls_00_Def.str_DBD_a00 = Cls_00_Def.str_DBD_a00 & "'" & Replace(Cls_00_Def.str_t2, "'", "''") & "',"
        Cls_00_Def.str_DBD_a00 = Cls_00_Def.str_DBD_a00 & "'" & Replace(Cls_00_Def.str_t3, "'", "''") & "')"
        Cls_00_Def.str_Tab = Cls_00_Def.str_DBS_a00 & Cls_00_Def.str_DBD_a00
        Cls_00_Def.mySelect.CommandText = "insert into a00_Para " & Cls_00_Def.str_Tab
        Cls_02_DB.DB_Execute()
    End Sub
    '##########################################################################################################################
    Public Shared Sub Para_Datum_Load()

        With GalvaTor_Para
            .dgv_Datum.Rows.Clear()
            ' The arrays are 1-based. When the count is 0 the grid stays empty. Column 0 carries
            ' the sub type that the edit routines read back.
            For i = 1 To Cls_00_Def.int_AnzPara
                .dgv_Datum.Rows.Add(Cls_00_Def.int_Para_DA(i), i.ToString, Cls_00_Def.str_Para_DA(i))
            Next
        End With

    End Sub

    Public Shared Sub Para_Altersgrenzen_Load()

        With GalvaTor_Para
            ' The boxes show the int_Delta globals, not the table; saving above reloads those
            ' globals from the table.
            .tx_202_Vater_Min.Text = Cls_00_Def.int_Delta_Vater_Min.ToString
            .tx_202_Vater_Max.Text = Cls_00_Def.int_Delta_Vater_Max.ToString
            .tx_202_Mutter_Min.Text = Cls_00_Def.int_Delta_Mutter_Min.ToString
            .tx_202_Mutter_Max.Text = Cls_00_Def.int_Delta_Mutter_Max.ToString
            .tx_202_Ehe_Min.Text = Cls_00_Def.int_Delta_Ehe_Min.ToString
            .tx_202_Ehe_Max.Text = Cls_00_Def.int_Delta_Ehe_Max.ToString
            .tx_202_Pate_Min.Text = Cls_00_Def.int_Delta_Pate_Min.ToString
            .tx_202_Pate_Max.Text = Cls_00_Def.int_Delta_Pate_Max.ToString
            .tx_202_Zeuge_Min.Text = Cls_00_Def.int_Delta_Zeuge_Min.ToString
            .tx_202_Zeuge_Max.Text = Cls_00_Def.int_Delta_Zeuge_Max.ToString
        End With

    End Sub

    Public Shared Sub Para_Konf_Load()

        With GalvaTor_Para
            .dgv_Konf.Rows.Clear()
            For i = 1 To Cls_00_Def.int_AnzKonf
                .dgv_Konf.Rows.Add(Cls_00_Def.int_Para_Konf(i), i.ToString, Cls_00_Def.str_Para_Konf_Bez(i), Cls_00_Def.str_Para_Konf_Text(i))
            Next
        End With
    End Sub

    '#########################################################################################################################
    '   Speicherort der Dokumentationsdateien
    Public Shared Sub Para_Pfad_DB_Update()

        ' The path row is chosen through int_ID = 8, not int_SubTyp.
        Cls_00_Def.int_ID = 8
        Cls_00_Def.str_t1 = GalvaTor_Para.tx_DokPfad.Text
        Cls_02_DB.Para00_Update(4)
        ' The in-memory path is changed only after the database write, so the rest of the program
        ' uses the new location without a reload.
        Cls_00_Def.str_Pfad_Pic = Cls_00_Def.str_t1

    End Sub


End Class
