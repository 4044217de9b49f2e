''' <summary>
''' Lets the user give each of nine person fields a sort rank from 1 to 9 and re-sorts the search
''' list to match. Each box's TextChanged handler stores a valid digit in int_Sort_Wert, in the slot
''' that stands for that field. The OK button then runs four steps in order. Sort_Clear zeroes the
''' rank-to-field map int_Sort_ID, and Sort_Plausi rejects repeated ranks. Sort_String turns the
''' ranks into an ORDER BY clause and a header text, and the t91_Person rows are then reloaded in
''' that order into GalvaTor_Search's grid.
''' </summary>
Public Class GalvaTor_Sort

    ''' <summary>
    ''' Clears the boxes only the first time; once int_Sort_Merk is 1, later loads keep what is
    ''' there. The ranks start from 0 on every load, as the new window's empty boxes show.
    ''' </summary>
    Private Sub GalvaTor_Sort_Load(sender As Object, e As EventArgs) Handles Me.Load
        Array.Clear(int_Sort_Wert, 0, int_Sort_Wert.Length)
        If int_Sort_Merk = 0 Then
            Sort_Clear()
            int_Sort_Merk = 1
        End If
    End Sub

    Private Sub Tx_Sort_ID_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_ID.TextChanged
        ' This compares text, not numbers: empty text sorts below "0" and is ignored, so clearing
        ' a box does not change int_Sort_Wert. "12" passes the text test; Val keeps it out.
        If Tx_Sort_ID.Text < "0" Or Tx_Sort_ID.Text > "9" Or Val(Tx_Sort_ID.Text) > 9 Then
            Exit Sub
        End If
        ' Text "0" passes the test and stores 0, which Sort_Plausi and Sort_String treat as no
        ' rank for this field.
        int_Sort_Wert(1) = Val(Tx_Sort_ID.Text)
    End Sub

    ''' <summary>
    ''' Every box uses the same test and writes its own slot: ID 1, Name 2, NameZ 3, GebName 4,
    ''' Vorname 5, GebDat 6, GebOrt 7, StDat 8, StOrt 9. Sort_Plausi and Sort_String read these slot
    ''' numbers as field numbers.
    ''' </summary>
    Private Sub Tx_Sort_Name_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_Name.TextChanged
        If Tx_Sort_Name.Text < "0" Or Tx_Sort_Name.Text > "9" Or Val(Tx_Sort_Name.Text) > 9 Then
            Exit Sub
        End If
        int_Sort_Wert(2) = Val(Tx_Sort_Name.Text)
    End Sub

    Private Sub Tx_Sort_NameZ_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_NameZ.TextChanged
        If Tx_Sort_NameZ.Text < "0" Or Tx_Sort_NameZ.Text > "9" Or Val(Tx_Sort_NameZ.Text) > 9 Then
            Exit Sub
        End If
        int_Sort_Wert(3) = Val(Tx_Sort_NameZ.Text)
    End Sub

    Private Sub Tx_Sort_GebName_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_GebName.TextChanged
        If Tx_Sort_GebName.Text < "0" Or Tx_Sort_GebName.Text > "9" Or Val(Tx_Sort_GebName.Text) > 9 Then
            Exit Sub
        End If
        int_Sort_Wert(4) = Val(Tx_Sort_GebName.Text)
    End Sub

    Private Sub Tx_Sort_Vorname_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_Vorname.TextChanged
        If Tx_Sort_Vorname.Text < "0" Or Tx_Sort_Vorname.Text > "9" Or Val(Tx_Sort_Vorname.Text) > 9 Then
            Exit Sub
        End If
        int_Sort_Wert(5) = Val(Tx_Sort_Vorname.Text)
    End Sub

    Private Sub Tx_Sort_GebDat_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_GebDat.TextChanged
        If Tx_Sort_GebDat.Text < "0" Or Tx_Sort_GebDat.Text > "9" Or Val(Tx_Sort_GebDat.Text) > 9 Then
            Exit Sub
        End If
        int_Sort_Wert(6) = Val(Tx_Sort_GebDat.Text)
    End Sub

    Private Sub Tx_Sort_GebOrt_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_GebOrt.TextChanged
        If Tx_Sort_GebOrt.Text < "0" Or Tx_Sort_GebOrt.Text > "9" Or Val(Tx_Sort_GebOrt.Text) > 9 Then
            Exit Sub
        End If
        int_Sort_Wert(7) = Val(Tx_Sort_GebOrt.Text)
    End Sub

    Private Sub Tx_Sort_StDat_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_StDat.TextChanged
        If Tx_Sort_StDat.Text < "0" Or Tx_Sort_StDat.Text > "9" Or Val(Tx_Sort_StDat.Text) > 9 Then
            Exit Sub
        End If
        int_Sort_Wert(8) = Val(Tx_Sort_StDat.Text)
    End Sub

    Private Sub Tx_Sort_StOrt_TextChanged(sender As Object, e As EventArgs) Handles Tx_Sort_StOrt.TextChanged
        If Tx_Sort_StOrt.Text < "0" Or Tx_Sort_StOrt.Text > "9" Or Val(Tx_Sort_StOrt.Text) > 9 Then
            Exit Sub
        End If
        int_Sort_Wert(9) = Val(Tx_Sort_StOrt.Text)
    End Sub

    Private Sub Bt_Sort_OK_Click(sender As Object, e As EventArgs) Handles Bt_Sort_OK.Click

        ' Emptying the boxes fires their handlers with empty text, which they ignore, so the ranks
        ' survive. Zeroing int_Sort_ID here matters because Sort_String only writes the ranks it
        ' finds, so old entries would otherwise stay in the map.
        Sort_Clear()

        Sort_Plausi()

        ' On repeated ranks the form stays open with the boxes already emptied, while
        ' int_Sort_Wert keeps the ranks.
        If int_Merk_SortError = 1 Then
            Exit Sub
        End If

        Sort_String()

        ' ----------  Header beschreiben    ----------------------
        GalvaTor_Search.Text = str_Search_Header + str_Sel_Anz + "   /  " + str_Sort_Folge
        ' Fill adds rows to an existing table, so without this a second OK would list every person
        ' twice.
        myDataSet.Clear()
        mySelect.Connection = con
        mySelect.CommandText = "select * from t91_Person"
        ' str_Order is either empty or begins with a space, so it can be appended directly.
        mySelect.CommandText += str_Order

        GalvaTor_Search.dgv_91_Tab.ClearSelection()

        myAdapter.SelectCommand = mySelect
        myAdapter.Fill(myDataSet, "t91_Person")

        myDataView = New DataView(myDataSet.Tables("t91_Person"))
        ' The search list is shown again in this order, with the columns of DB_Tab_First.
        GalvaTor_Search.dgv_91_Tab.Rows.Clear()
        For Each r As DataRowView In myDataView
            GalvaTor_Search.dgv_91_Tab.Rows.Add(r("t01_ID").ToString, r("t01_Name"), r("t01_GebName"), r("t01_Vorname"), r("t01_GDat"), r("t01_GOrt"), r("t01_SDat"), r("t01_SOrt"), r("t01_GDat_Sort"), r("t01_SDat_Sort"))
        Next

        Me.Close()
    End Sub

    Private Sub Bt_Sort_Cancel_Click(sender As Object, e As EventArgs) Handles Bt_Sort_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Bt_Clear_Click(sender As Object, e As EventArgs) Handles Bt_Sort_Clear.Click
        Sort_Clear()
        ' Löschen also drops the stored ranks, which emptying the boxes leaves.
        For i As Integer = 0 To 9
            int_Sort_Wert(i) = 0
        Next
    End Sub

    Private Sub Sort_Clear()

        Tx_Sort_ID.Text = ""
        Tx_Sort_Name.Text = ""
        Tx_Sort_NameZ.Text = ""
        Tx_Sort_GebName.Text = ""
        Tx_Sort_Vorname.Text = ""
        Tx_Sort_GebDat.Text = ""
        Tx_Sort_GebOrt.Text = ""
        Tx_Sort_StDat.Text = ""
        Tx_Sort_StOrt.Text = ""
        For i As Integer = 0 To 9
            int_Sort_ID(i) = 0
        Next
    End Sub
    Private Sub Sort_String()
        '   Bilden des Sortierstrings
        Dim int_Count_Feld As Integer = 0
        Dim int_Count_Sortiert As Integer = 1
        Dim int_Hier_Merk As Integer = 1
        Dim int_Feld As Integer

        ' For each rank, the inner loop finds the first field holding it. Setting int_Feld to 10
        ' ends that loop, because Next raises it past 9. A rank no field holds leaves its entry at
        ' 0.
        For int_Hier_Merk = 1 To 9
            For int_Feld = 1 To 9
                If int_Sort_Wert(int_Feld) = int_Hier_Merk Then
                    int_Sort_ID(int_Hier_Merk) = int_Feld
                    int_Feld = 10
                    int_Count_Sortiert = int_Count_Sortiert + 1
                End If
            Next
        Next

        str_Order = " order by "
        str_Sort_Folge = "Sortierfolge: "
        ' Example: Name=1, Vorname=5 gives int_Sort_ID(1)=2, int_Sort_ID(5)=5 and the text
        ' " order by " + field 2 + ", " + field 5; the empty ranks between are skipped.
        For int_Zaehl As Integer = 1 To 9
            If int_Sort_ID(int_Zaehl) > 0 Then
                If int_Count_Feld > 0 Then
                    str_Order = str_Order + ", "
                    str_Sort_Folge = str_Sort_Folge + ", "
                End If
                ' str_Sort_Feld and str_Sort_tx are indexed by field number. They supply the
                ' column for the query and the label for the header.
                str_Order = str_Order + str_Sort_Feld(int_Sort_ID(int_Zaehl))
                str_Sort_Folge = str_Sort_Folge + str_Sort_tx(int_Sort_ID(int_Zaehl))
                int_Count_Feld = int_Count_Feld + 1
            End If
        Next
        ' No rank given: the list keeps the order of the search.
        If int_Count_Feld = 0 Then str_Order = ""

    End Sub
    Private Sub Sort_Plausi()

        ' int_Merk(r) counts how many fields hold rank r. Slots 0 to 9 cover every value the
        ' handlers accept, and unranked fields (0) are not counted.
        Dim int_Merk(9) As Integer

        int_Merk_SortError = 0

        Dim int_Hier As Integer

        For i As Integer = 0 To 9
            int_Merk(i) = 0
        Next

        For int_Zaehl As Integer = 1 To 9
            int_Hier = int_Sort_Wert(int_Zaehl)
            If int_Hier > 0 Then
                int_Merk(int_Hier) += 1
            End If
        Next

        For int_Zaehl As Integer = 1 To 9
            ' Example: Name=2 and Vorname=2 give int_Merk(2)=2, so the message shows and
            ' int_Merk_SortError becomes 1.
            If int_Merk(int_Zaehl) > 1 Then
                MsgBox("Hierachie doppelt vergeben",
                vbOKOnly)
                int_Merk_SortError = 1

                ' Stops at the first repeated rank, so only one message shows even when several
                ' ranks repeat.
                Exit For
            End If
        Next

    End Sub

End Class
