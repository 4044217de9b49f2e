Imports GalvaTor.Cls_00_Def
Imports GalvaTor.Cls_02_DB
Imports GalvaTor.Cls_04_Util

Public Class Cls_91_DB_Para_04

    ''' <summary>
    ''' Rebuilds the place grid from the str_Para_Ort arrays at indices 1 to int_AnzOrte, so slot 0
    ''' is never shown. The first cell is the running number padded to four digits (7 becomes
    ''' "0007"). Rows are cleared first, so a repeated load does not duplicate them.
    ''' </summary>
    Public Shared Sub Para_Orte_Load()

        Dim i1 As Int32
        With GalvaTor_Para
            .dgv_Ort.Rows.Clear()
            For i1 = 1 To int_AnzOrte
                .dgv_Ort.Rows.Add(i1.ToString("0000"),
                                  str_Para_Ort1_Bez(i1),
                                  str_Para_Ort2_Bez(i1),
                                  str_Para_Ort3_Bez(i1),
                                  str_Para_Ort_Anz0(i1),
                                  str_Para_Ort_Anz1(i1),
                                  str_Para_Ort_Anz2(i1),
                                  str_Para_Ort_Anz3(i1),
                                  str_Para_Ort_Anz4(i1),
                                  str_Para_Ort_Anz5(i1),
                                  str_Para_Ort_Anz6(i1),
                                  str_Para_Ort_Anz7(i1))
            Next
            ' Only the first name column is made sortable by clicking its header.
            .dgv_Ort.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
        End With

    End Sub

	''' <summary>
	''' Prepares the entry fields for a new place. The number shown is int_AnzOrte + 1, the same
	''' running number that Para_Orte_DB_Insert writes, and it does not change int_AnzOrte.
	''' </summary>
	Public Shared Sub Para_Orte_Neu()
		With GalvaTor_Para
			.lbl_201_Lfdnr1.Text = int_AnzOrte + 1
			.tx_201_Z1.Text = ""
			.tx_201_Z2.Text = ""
			.tx_201_Z3.Text = ""
		End With
	End Sub

	''' <summary>
	''' Inserts one place typed by the user. Its ID is one above dbl_Max_ID as it stands after
	''' DB_Tab_High. It stores the constant 1, the next running number and the three name fields,
	''' and writes zero for all eight counters.
	''' </summary>
	Public Shared Sub Para_Orte_DB_Insert()
		Dim i1 As Int32 = 1
		Dim i2 As Int32 = 0
		Call DB_Tab_High("a04_ID", "a04_Orte")
		dbl_Max_ID = dbl_Max_ID + 1.0
		With GalvaTor_Para
			' The converted text is written back into the text boxes, so the boxes show what was
			' actually stored.
			.tx_201_Z1.Text = DB_ZeichenString(.tx_201_Z1.Text)
			.tx_201_Z2.Text = DB_ZeichenString(.tx_201_Z2.Text)
			.tx_201_Z3.Text = DB_ZeichenString(.tx_201_Z3.Text)
		End With
		' The values must stay in the same order as the column list in str_DBS_a04, which is put
		' in front of them.
		str_DBD_a04 = " values ('" & dbl_Max_ID.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i1.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & (int_AnzOrte + 1).ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & GalvaTor_Para.tx_201_Z1.Text & "', "
		str_DBD_a04 = str_DBD_a04 & "'" & GalvaTor_Para.tx_201_Z2.Text & "', "
		str_DBD_a04 = str_DBD_a04 & "'" & GalvaTor_Para.tx_201_Z3.Text & "',"
		' These eight zeros fill the counter columns, which are written in the same positions
		' Para_Orte_Insert uses for int_Anz_Ort0 to int_Anz_Ort7.
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "')"
		str_Tab = str_DBS_a04 & str_DBD_a04
		mySelect.CommandText = "insert into a04_Orte " & str_Tab
		Call DB_Execute()
		' Tab_Orte runs before the grid reload, because Para_Orte_Load only reads the str_Para_Ort
		' arrays and does not query the table.
		Call Tab_Orte()
		Call Para_Orte_Load()
	End Sub

	''' <summary>
	''' First half of an edit. It copies the current grid row into the entry fields and leaves the
	''' record's a04_ID in dbl_x for Para_Orte_Update2. A current row must exist.
	''' </summary>
	Public Shared Sub Para_Orte_Update()
		Dim myReader As OleDb.OleDbDataReader
		Dim i1 As Int32
		With GalvaTor_Para
			' The cell holds the padded number, such as "0007", and Val turns it back into 7 when
			' compared below.
			.lbl_201_Lfdnr1.Text = .dgv_Ort.CurrentRow.Cells(0).Value
			.tx_201_Z1.Text = .dgv_Ort.CurrentRow.Cells(1).Value
			.tx_201_Z2.Text = .dgv_Ort.CurrentRow.Cells(2).Value
			.tx_201_Z3.Text = .dgv_Ort.CurrentRow.Cells(3).Value
		End With
		' If no index matches, dbl_x keeps whatever value it had before.
		For i1 = 0 To int_AnzOrte
			If i1 = Val(GalvaTor_Para.lbl_201_Lfdnr1.Text) Then   ' the row's own number, as places can share a name
				dbl_x = int_Para_Ort_Nr(i1)
				Exit For
			End If
		Next
		str_Where = "a04_ID = " & dbl_x.ToString
		' The query only confirms the ID. A non-null a04_ID overwrites dbl_x with the same value.
		' If an exception occurs, it is dropped and dbl_x keeps the array value.
		mySelect.CommandText = "select * from a04_Orte where " & str_Where
		Try
			myReader = mySelect.ExecuteReader()
			While myReader.Read()
				myNull = IsDBNull(myReader("a04_ID"))
				If Not myNull Then dbl_x = myReader("a04_ID")
			End While
			myReader.Close()
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Second half of an edit. It must follow Para_Orte_Update, because the WHERE clause uses
	''' dbl_x. Only the three name columns change; the running number and the counters stay as they
	''' are.
	''' </summary>
	Public Shared Sub Para_Orte_Update2()
		With GalvaTor_Para
			.tx_201_Z1.Text = DB_ZeichenString(.tx_201_Z1.Text)
			.tx_201_Z2.Text = DB_ZeichenString(.tx_201_Z2.Text)
			.tx_201_Z3.Text = DB_ZeichenString(.tx_201_Z3.Text)
		End With
		str_Tab = "a04_Ort1 = '" & GalvaTor_Para.tx_201_Z1.Text & "',"
		str_Tab = str_Tab & "a04_Ort2 = '" & GalvaTor_Para.tx_201_Z2.Text & "',"
		str_Tab = str_Tab & "a04_Ort3 = '" & GalvaTor_Para.tx_201_Z3.Text & "'"
		mySelect.CommandText = "update a04_Orte set " & str_Tab & " where a04_ID = " & dbl_x.ToString
		Call DB_Execute()
		Call Tab_Orte()
		Call Para_Orte_Load()
	End Sub

	''' <summary>
	''' Inserts a place from str_TX_Ort1 to str_TX_Ort3 without reloading the grid. When
	''' int_Merk_Orte1 is nonzero, DB_Tab_High is skipped and IDs go on counting from the dbl_Max_ID
	''' already in memory. Unlike Para_Orte_DB_Insert, it raises int_AnzOrte before using it as the
	''' running number.
	''' </summary>
	Public Shared Sub Para_Orte_DB_Insert_Auto()
		Dim i1 As Int32 = 1
		Dim i2 As Int32 = 0
		If int_Merk_Orte1 = 0 Then Call DB_Tab_High("a04_ID", "a04_Orte")
		dbl_Max_ID = dbl_Max_ID + 1.0
		int_AnzOrte = int_AnzOrte + 1
		str_TX_Ort1 = DB_ZeichenString(str_TX_Ort1)
		str_TX_Ort2 = DB_ZeichenString(str_TX_Ort2)
		str_TX_Ort3 = DB_ZeichenString(str_TX_Ort3)
		str_DBD_a04 = " values ('" & dbl_Max_ID.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i1.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & int_AnzOrte.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & str_TX_Ort1 & "', "
		str_DBD_a04 = str_DBD_a04 & "'" & str_TX_Ort2 & "', "
		str_DBD_a04 = str_DBD_a04 & "'" & str_TX_Ort3 & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "',"
		str_DBD_a04 = str_DBD_a04 & "'" & i2.ToString & "')"
		str_Tab = str_DBS_a04 & str_DBD_a04
		mySelect.CommandText = "insert into a04_Orte " & str_Tab
		Call DB_Execute()
		Call Tab_Orte()
	End Sub

	''' <summary>
	''' Rebuilds a04_Orte from scratch. It collects each distinct trimmed place name from four
	''' tables and counts its uses per source column. It then deletes every row and writes the
	''' collected list back. The working arrays are sized to twice the row count of t01_Person.
	''' </summary>
	Public Shared Sub Para_Orte_Aufbau()
		Dim Anzahl As Int32 = GetNumberOfRecords(con, "t01_Person")
		Dim myReader As OleDb.OleDbDataReader
		Dim str_Ort1 As String
		Dim str_Ort2 As String
		ReDim str_Tab_Orte(Anzahl * 2)
		ReDim int_Anz_Ort0(Anzahl * 2)
		ReDim int_Anz_Ort1(Anzahl * 2)
		ReDim int_Anz_Ort2(Anzahl * 2)
		ReDim int_Anz_Ort3(Anzahl * 2)
		ReDim int_Anz_Ort4(Anzahl * 2)
		ReDim int_Anz_Ort5(Anzahl * 2)
		ReDim int_Anz_Ort6(Anzahl * 2)
		ReDim int_Anz_Ort7(Anzahl * 2)
		' Sets the next free slot to 1. Slot 0 of the arrays is never used.
		int_Anz_Ort = 1
		mySelect.CommandText = "select * from t01_Person"
		myReader = mySelect.ExecuteReader()
		While myReader.Read()
			str_Ort1 = ""
			str_Ort2 = ""
			myNull = IsDBNull(myReader("t01_GOrt"))
			If Not myNull Then str_Ort1 = myReader("t01_GOrt")
			myNull = IsDBNull(myReader("t01_SOrt"))
			If Not myNull Then str_Ort2 = myReader("t01_SOrt")
			str_Ort1 = Trim(str_Ort1)
			str_Ort2 = Trim(str_Ort2)
			' The comparison with "" skips empty names. Type codes follow the column read: 1 is
			' t01_GOrt, 2 is t01_SOrt, 3 is t02_TOrt, 4 is t02_FOrt, 5 is t03_BOrt, and 6 and 7
			' are t041_Ort1 and t041_Ort2.
			If str_Ort1 > "" Then Call Para_Orte_Tabelle(str_Ort1, 1)
			If str_Ort2 > "" Then Call Para_Orte_Tabelle(str_Ort2, 2)
		End While
		myReader.Close()
		mySelect.CommandText = "select * from t02_Taufe"
		myReader = mySelect.ExecuteReader()
		While myReader.Read()
			str_Ort1 = ""
			str_Ort2 = ""
			myNull = IsDBNull(myReader("t02_TOrt"))
			If Not myNull Then str_Ort1 = myReader("t02_TOrt")
			myNull = IsDBNull(myReader("t02_FOrt"))
			If Not myNull Then str_Ort2 = myReader("t02_FOrt")
			str_Ort1 = Trim(str_Ort1)
			str_Ort2 = Trim(str_Ort2)
			If str_Ort1 > "" Then Call Para_Orte_Tabelle(str_Ort1, 3)
			If str_Ort2 > "" Then Call Para_Orte_Tabelle(str_Ort2, 4)
		End While
		myReader.Close()
		mySelect.CommandText = "select * from t03_Beerd"
		myReader = mySelect.ExecuteReader()
		While myReader.Read()
			str_Ort1 = ""
			myNull = IsDBNull(myReader("t03_BOrt"))
			If Not myNull Then str_Ort1 = myReader("t03_BOrt")
			str_Ort1 = Trim(str_Ort1)
			If str_Ort1 > "" Then Call Para_Orte_Tabelle(str_Ort1, 5)
		End While
		myReader.Close()
		mySelect.CommandText = "select * from t041_Ehedaten"
		myReader = mySelect.ExecuteReader()
		While myReader.Read()
			str_Ort1 = ""
			str_Ort2 = ""
			myNull = IsDBNull(myReader("t041_Ort1"))
			If Not myNull Then str_Ort1 = myReader("t041_Ort1")
			myNull = IsDBNull(myReader("t041_Ort2"))
			If Not myNull Then str_Ort2 = myReader("t041_Ort2")
			str_Ort1 = Trim(str_Ort1)
			str_Ort2 = Trim(str_Ort2)
			If str_Ort1 > "" Then Call Para_Orte_Tabelle(str_Ort1, 6)
			If str_Ort2 > "" Then Call Para_Orte_Tabelle(str_Ort2, 7)
		End While
		myReader.Close()
		' Everything is deleted before Para_Orte_Insert writes the collected places. Afterwards
		' int_AnzOrte and dbl_a04_ID are set back to 0 before Tab_Orte runs.
		mySelect.CommandText = "delete * from a04_Orte"
		Call DB_Execute()
		Call Para_Orte_Insert()
		int_AnzOrte = 0
		dbl_a04_ID = 0
		Call Tab_Orte()
		Call Para_Orte_Load()
	End Sub

	''' <summary>
	''' Finds str_H in str_Tab_Orte by linear search, adding it if missing, then counts one use. For
	''' example, the first call with "A" stores it in slot 1, raises int_Anz_Ort to 2, finds it in
	''' the loop and counts it. A later call with "B" misses slot 1, so "B" is stored in slot 2 and
	''' int_Anz_Ort becomes 3.
	''' </summary>
	Public Shared Sub Para_Orte_Tabelle(ByVal str_H As String, ByVal ITyp As Int32)
		Dim int_found As Int32 = 0
		Dim int_i1 As Int32 = 0
		Dim i1 As Int32
		' Empties the second and third name fields that Para_Orte_Insert writes for every
		' collected place.
		str_TX_Ort2 = ""
		str_TX_Ort3 = ""
		str_H = LTrim(str_H)
		str_H = RTrim(str_H)
		If int_Anz_Ort = 1 Then
			str_Tab_Orte(1) = str_H
			int_Anz_Ort = int_Anz_Ort + 1
		End If
		For i1 = 1 To int_Anz_Ort - 1
			If str_Tab_Orte(i1) = str_H Then
				int_found = 1
				int_i1 = i1
				Exit For
			End If
		Next
		If int_found = 0 Then
			str_Tab_Orte(int_Anz_Ort) = str_H
			int_i1 = int_Anz_Ort
			int_Anz_Ort = int_Anz_Ort + 1
		End If
		' int_Anz_Ort0 counts every use of the place, so it equals the sum of its counts for types
		' 1 to 7.
		int_Anz_Ort0(int_i1) += 1
		If ITyp = 1 Then int_Anz_Ort1(int_i1) += 1
		If ITyp = 2 Then int_Anz_Ort2(int_i1) += 1
		If ITyp = 3 Then int_Anz_Ort3(int_i1) += 1
		If ITyp = 4 Then int_Anz_Ort4(int_i1) += 1
		If ITyp = 5 Then int_Anz_Ort5(int_i1) += 1
		If ITyp = 6 Then int_Anz_Ort6(int_i1) += 1
		If ITyp = 7 Then int_Anz_Ort7(int_i1) += 1
	End Sub

	''' <summary>
	''' Writes the collected places in slots 1 to int_Anz_Ort - 1 in the order they were first seen.
	''' They get running numbers 1, 2, 3 and so on, and IDs that continue from dbl_Max_ID. Each name
	''' in str_Tab_Orte is replaced in place by its DB_ZeichenString form.
	''' </summary>
	Public Shared Sub Para_Orte_Insert()
		Dim i1 As Int32 = 1
		Dim i2 As Int32 = 0
		int_AnzOrte = 0
		If int_Merk_Orte1 = 0 Then Call DB_Tab_High("a04_ID", "a04_Orte")
		For i2 = 1 To int_Anz_Ort - 1
			dbl_Max_ID = dbl_Max_ID + 1.0
			int_AnzOrte = int_AnzOrte + 1
			str_Tab_Orte(i2) = DB_ZeichenString(str_Tab_Orte(i2))
			str_TX_Ort2 = DB_ZeichenString(str_TX_Ort2)
			str_TX_Ort3 = DB_ZeichenString(str_TX_Ort3)
			str_DBD_a04 = " values ('" & dbl_Max_ID.ToString & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & i1.ToString & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_AnzOrte.ToString & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & str_Tab_Orte(i2) & "', "
			str_DBD_a04 = str_DBD_a04 & "'" & str_TX_Ort2 & "', "
			str_DBD_a04 = str_DBD_a04 & "'" & str_TX_Ort3 & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_Anz_Ort0(i2).ToString() & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_Anz_Ort1(i2).ToString() & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_Anz_Ort2(i2).ToString() & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_Anz_Ort3(i2).ToString() & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_Anz_Ort4(i2).ToString() & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_Anz_Ort5(i2).ToString() & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_Anz_Ort6(i2).ToString() & "',"
			str_DBD_a04 = str_DBD_a04 & "'" & int_Anz_Ort7(i2).ToString() & "')"
			str_Tab = str_DBS_a04 & str_DBD_a04
			mySelect.CommandText = "insert into a04_Orte " & str_Tab
			Call DB_Execute()
		Next
	End Sub

End Class
