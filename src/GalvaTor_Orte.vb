''' <summary>
''' A form that builds a place index in table t08_Orte and lets the user search it by place and
''' event. Person_Read_Orte empties the table and walks every person ID, reading each person's place
''' names through the shared p_ fields. It turns each name into a place number with Ort_Search and
''' writes one row per found place with Ort_t08_Insert. Ort_t08_Select then filters by the place and
''' event chosen in the two combos (int_Sel_Ort, int_Sel_Event) and fills the grid. Every routine
''' moves the shared dbl_ID, so the displayed person is reread afterwards.
''' </summary>
Public Class GalvaTor_Orte

    Private Sub GalvaTor_Orte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Mask_Pos_801()
        ' DropDownList stops typed text, so SelectedIndex always points into the bound list and
        ' can be used as a place number or event code.
        cbx_t08_Event.DropDownStyle = ComboBoxStyle.DropDownList
        cbx_t08_Ort.DropDownStyle = ComboBoxStyle.DropDownList
        cbx_t08_Event.DataSource = str_Tab_Event
        ' Leere Plätze (Nothing) als "", sonst lehnt die Combo die Liste ab; der Index bleibt die Ortsnummer
        cbx_t08_Ort.DataSource = Array.ConvertAll(str_Para_Ort1_Bez, Function(s) If(s, ""))
    End Sub

    Private Sub Bt_t08_Neu_Click(sender As Object, e As EventArgs) Handles bt_t08_Neu.Click
        Person_Read_Orte()
    End Sub
    Private Sub Bt_t08_Go_Click(sender As Object, e As EventArgs) Handles bt_t08_Go.Click
        Ort_t08_Select()
    End Sub
    Private Sub Bt_t08_Cancel_Click(sender As Object, e As EventArgs) Handles bt_t08_Cancel.Click
        Me.Close()
    End Sub

    Sub Person_Read_Orte()
        int_Info_Type = 2
        GalvaTor_Info.Show()
        Cursor = Cursors.WaitCursor
        ' Die angezeigte Person merken: das Lesen unten überschreibt dbl_ID und die p_-Felder
        Dim dbl_Merk_ID As Double = dbl_ID

        mySelect.Connection = con
        ' The index is rebuilt from scratch on each run, so old rows never mix with new ones.
        mySelect.CommandText = "delete * from t08_Orte"
        DB_Execute()

        ID_Tab_Fuell()

        ' lng_ID hat int_Ged_Anz Personen ab Index 0; der letzte Platz bleibt 0
        For i = 0 To int_Ged_Anz - 1
            ' These place numbers are reset for each person so a place found for the previous
            ' person is never inserted again for this one.
            int_GOrt = 0
            int_TOrt = 0
            int_SOrtx = 0
            int_BOrt = 0
            int_EOrt1 = 0
            int_EOrt2 = 0
            ' Person_Read_EheDaten setzt die Eheorte nur, wenn es eine Ehe gibt
            p_str_EOrt1 = ""
            p_str_EOrt2 = ""
            ' The Person_Read_ routines below read whichever person dbl_ID names.
            dbl_ID = lng_ID(i)
            Person_Read_t01_Basis()

            If p_str_GOrt <> "" Then
                Ort_Search(p_str_GOrt)
                int_GOrt = int_XOrt
            End If
            If p_str_SOrt <> "" Then
                Ort_Search(p_str_SOrt)
                int_SOrtx = int_XOrt
            End If

            Person_Read_t02()
            If p_str_TOrt <> "" Then
                Ort_Search(p_str_TOrt)
                int_TOrt = int_XOrt
            End If

            Person_Read_t03()
            If p_str_BOrt <> "" Then
                Ort_Search(p_str_BOrt)
                int_BOrt = int_XOrt
            End If

            Person_Read_t04()
            Person_Read_EheDaten()

            If p_str_EOrt1 <> "" Then
                Ort_Search(p_str_EOrt1)
                int_EOrt1 = int_XOrt
            End If

            If p_str_EOrt2 <> "" Then
                Ort_Search(p_str_EOrt2)
                int_EOrt2 = int_XOrt
            End If

            ' Each place kind gets its own event code, from 1 to 6, which matches the entries of
            ' str_Tab_Event. A place number of 0 (not found) writes no row.
            If int_GOrt > 0 Then
                Ort_t08_Insert(int_GOrt, 1, dbl_ID, p_str_GDat)
            End If

            If int_SOrtx > 0 Then
                Ort_t08_Insert(int_SOrtx, 3, dbl_ID, p_str_SDat)
            End If

            If int_TOrt > 0 Then
                ' The date parts are joined as year, month, day; for example "1890", "05" and "17"
                ' give "18900517", the layout Ort_t08_Select splits again.
                Ort_t08_Insert(int_TOrt, 2, dbl_ID, p_str_TDat_JJ & p_str_TDat_MM & p_str_TDat_TT)
            End If

            If int_BOrt > 0 Then
                Ort_t08_Insert(int_BOrt, 4, dbl_ID, p_str_BDat_JJ & p_str_BDat_MM & p_str_BDat_TT)
            End If

            If int_EOrt1 > 0 Then
                Ort_t08_Insert(int_EOrt1, 5, dbl_ID, p_str_EDat1_JJ & p_str_EDat1_MM & p_str_EDat1_TT)
            End If

            If int_EOrt2 > 0 Then
                Ort_t08_Insert(int_EOrt2, 6, dbl_ID, p_str_Edat2_JJ & p_str_EDat2_MM & p_str_EDat2_TT)
            End If

        Next i
        GalvaTor_Info.Close()
        Cursor = Cursors.Default
        ' dbl_ID was restored before Person_Read_01, so the form shows the person that was open
        ' before the rebuild.
        dbl_ID = dbl_Merk_ID
        Person_Read_01()
    End Sub

    Sub Ort_Search(str_VOrt As String)

        ' Linear search over slots 0 to int_AnzOrte inclusive; the first equal name wins. A result
        ' of 0 means no match, and the callers then skip the insert.
        int_XOrt = 0
        For i1 = 0 To int_AnzOrte
            If str_VOrt = str_Para_Ort1_Bez(i1) Then
                int_XOrt = i1
                Exit For
            End If
        Next i1

    End Sub

    Sub Ort_t08_Insert(i_Ort As Integer, i_Event As Integer, dbl_PN As Double, EvDat As String)

        DB_Tab_High("t08_ID", "t08_Orte")

        ' The new row's t08_ID is dbl_Max_ID plus one, taken after DB_Tab_High runs for t08_ID.
        dbl_Max_ID += 1
        str_DBD_t08 = " values ('" & dbl_Max_ID.ToString & "',"
        str_DBD_t08 = str_DBD_t08 & "'" & i_Ort.ToString & "',"
        str_DBD_t08 = str_DBD_t08 & "'" & i_Event.ToString & "',"
        str_DBD_t08 = str_DBD_t08 & "'" & dbl_PN.ToString & "',"
        ' The date goes in as a parameter, while the numeric fields are written into the SQL text
        ' as quoted strings.
        str_DBD_t08 = str_DBD_t08 & "?)"

        mySelect.Parameters.Clear()
        mySelect.CommandText = "insert into t08_Orte " & str_DBS_t08 & str_DBD_t08
        ' OleDb binds ? placeholders by position, so this single parameter fills the date. Nothing
        ' becomes "". Clearing before and after keeps it off other commands that share mySelect.
        mySelect.Parameters.AddWithValue("@EvDat", If(EvDat, ""))
        DB_Execute()
        mySelect.Parameters.Clear()

    End Sub


    Sub Ort_t08_Select()

        Dim str_SWhere As String
        Dim dbl_Merk_ID As Double = dbl_ID

        ' The place filter always applies; the event filter is added only for codes below 7.
        str_SWhere = " where t08_a04_t01 = " & int_Sel_Ort.ToString
        If int_Sel_Event < 7 Then str_SWhere += " and t08_Event = " & int_Sel_Event.ToString

        Dim int_Anz As Integer = GetNumberOfRecordsTyp(con, "t08_Orte", str_SWhere)

        Me.Text = "GalvaTor_Ortsindex  / Treffer: " & int_Anz.ToString

        ' The arrays are sized from the count query, which uses the same WHERE clause as the
        ' reader below.
        ReDim int_a04_PID(int_Anz)
        ReDim int_a04_Event(int_Anz)
        ReDim str_t08_Datum(int_Anz)

        Dim myReader As OleDb.OleDbDataReader, i As Integer = 0

        mySelect.Connection = con
        mySelect.CommandText = "select * from t08_Orte" & str_SWhere
        myReader = mySelect.ExecuteReader()

        Do While myReader.Read

            int_a04_PID(i) = myReader("t08_t01_ID")
            int_a04_Event(i) = myReader("t08_Event")

            myNull = IsDBNull(myReader("t08_Datum"))
            If myNull = False Then
                str_t08_Datum(i) = myReader("t08_Datum")
            Else
                ' A missing date becomes "00000000", which the grid shows as "00.00.0000".
                str_t08_Datum(i) = "00000000"
            End If
            i += 1

        Loop
        myReader.Close()

        Dim int_xPID As Integer = 0, str_Dat As String, str_Da As String

        dgv_Orte.Rows.Clear()

        For i1 = 0 To i - 1

            ' A person is reread only when the ID changes from the previous row. int_xPID starts
            ' at 0, so the first row always triggers a read.
            If int_a04_PID(i1) <> int_xPID Then
                int_xPID = int_a04_PID(i1)
                dbl_ID = int_xPID
                Person_Read_t01_Basis()
            End If

            str_Dat = str_t08_Datum(i1)
            ' Turns yyyymmdd into dd.mm.yyyy; for example "18900517" becomes "17.05.1890".
            str_Da = Mid(str_Dat, 7, 2) & "." & Mid(str_Dat, 5, 2) & "." & Mid(str_Dat, 1, 4)

            With dgv_Orte.Rows
                .Add(dbl_ID.ToString("##0"), str_Tab_Event(int_a04_Event(i1)), p_str_Name, p_str_Vorname, str_Da)
            End With

        Next i1
        ' Die angezeigte Person wieder lesen, damit ein Speichern nicht die zuletzt gelistete trifft
        dbl_ID = dbl_Merk_ID
        Person_Read_01()

    End Sub

    Private Sub Cbx_t08_Ort_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbx_t08_Ort.SelectedIndexChanged
        ' The combo lists str_Para_Ort1_Bez, so its index is the same place number that Ort_Search
        ' writes into t08_a04_t01.
        int_Sel_Ort = cbx_t08_Ort.SelectedIndex
    End Sub

    Private Sub Cbx_t08_Event_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles cbx_t08_Event.SelectedIndexChanged
        int_Sel_Event = cbx_t08_Event.SelectedIndex
        str_Sel_Event = cbx_t08_Event.SelectedItem
        ' str_Tab_Event starts with an empty entry, so the combo index is the stored event code
        ' (1 to 6); 7 ("Alle") skips the event filter in Ort_t08_Select.
    End Sub

    Private Sub Dgv_Orte_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Orte.CellClick

        ' The first grid column holds the person ID. dbl_ID is set before the form closes, so
        ' Person_Read_01 loads the clicked person.
        dbl_Sel_ID = dgv_Orte.CurrentRow.Cells(0).Value
        dbl_ID = dbl_Sel_ID
        Me.Close()
        Person_Read_01()

    End Sub
End Class
