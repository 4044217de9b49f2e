''' <summary>
''' Deletes one person, identified by the shared p_int_ID, together with rows in other tables that
''' refer to that person. Person_Delete first counts the dependent role, comment and picture rows.
''' It shows these counts with the name for confirmation and, on OK, calls the per-table delete
''' routines, ending with the main person row. Every routine uses the shared command mySelect on
''' connection con and stores the affected-row count in DB_Anz. A failed statement is only shown in
''' a message box, so the later deletes still run.
''' </summary>
Public Class Cls_03_DB_Person_Delete

    ''' <summary>
    ''' Reads p_int_ID, p_str_Name and p_str_Vorname, and deletes nothing until the user confirms;
    ''' on Cancel it returns with the database unchanged.
    ''' </summary>
    Public Shared Sub Person_Delete()                                        ' Person komplett löschen

        Dim str_Info_1, str_Info_21, str_Info_31, str_Info_32, str_Info_33, str_Info_35, str_Info As String
        Dim int_Anz_Paten, int_Anz_Zeuge, int_Anz_Eltern, int_Anz_Kamm, int_Anz_Bild As Integer       ' Anzahl Daten je Adresse
        Dim int_Anz_Paten_Pat, int_Anz_Paten_Mat, int_Anz_Zeuge_Pat, int_Anz_Zeuge_Ma, int_Anz_Zeuge_Trau, int_Anz_Ehe As Integer

        mySelect.CommandText = "select count(*) from t05_Rolle"

        ' Each filter appends the ID as text, so for ID 42 it gives " where t05_FK_t01 = 42 and
        ' t05_Typ = 5". Types 5 and 6 are deleted by Person_Del_Paten, 7 to 9 by Person_Del_Zeugen
        ' and 3 by Person_Del_Eltern, so the counts and the deletes use the same type codes.
        str_Where = " where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 5"
        int_Anz_Paten_Pat = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t05_Rolle", str_Where)   ' Anzahl Records je Adresse

        str_Where = " where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 6"
        int_Anz_Paten_Mat = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t05_Rolle", str_Where)   ' Anzahl Records je Adresse

        str_Where = " where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 7"
        int_Anz_Zeuge_Pat = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t05_Rolle", str_Where)    ' Anzahl Records je Adresse

        str_Where = " where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 8"
        int_Anz_Zeuge_Ma = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t05_Rolle", str_Where)    ' Anzahl Records je Adresse

        str_Where = " where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 9"
        int_Anz_Zeuge_Trau = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t05_Rolle", str_Where)    ' Anzahl Records je Adresse

        ' The counts are summed so the dialog shows one line per group and one value decides each
        ' call. For example, 1 row of type 5 and 2 of type 6 give 3, which triggers
        ' Person_Del_Paten to delete both types.
        int_Anz_Paten = int_Anz_Paten_Pat + int_Anz_Paten_Mat       ' Anzahl Records je Adresse
        int_Anz_Zeuge = int_Anz_Zeuge_Pat + int_Anz_Zeuge_Ma + int_Anz_Zeuge_Trau       ' Anzahl Records je Adresse

        str_Where = " where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 3"
        int_Anz_Eltern = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t05_Rolle", str_Where)   ' Anzahl Records je Adresse

        str_Where = " where t04_Partner1 = " & p_int_ID.ToString
        int_Anz_Ehe = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t04_Ehe", str_Where)   ' Anzahl Records je Adresse

        str_Where = " where t11_FK_t01 = " & p_int_ID.ToString
        int_Anz_Kamm = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t11_Kommentar", str_Where)   ' Anzahl Records je Adresse

        str_Where = " where t09_FK_t01 = " & p_int_ID.ToString
        int_Anz_Bild = Global.GalvaTor.Cls_02_DB.GetNumberOfRecordsTyp(con, "t09_Bild", str_Where)   ' Anzahl Records je Adresse

        str_Info_1 = "Person = " & p_str_Name & ", " & p_str_Vorname & vbNewLine
        str_Info_21 = " - Anzahl Paten: " & int_Anz_Paten.ToString & vbNewLine

        str_Info_31 = " - Anzahl Zeugen: " & int_Anz_Zeuge.ToString & vbNewLine
        str_Info_32 = " - Elternverweis: " & int_Anz_Eltern.ToString & vbNewLine
        str_Info_33 = " - Kommentare: " & int_Anz_Kamm.ToString & vbNewLine
        str_Info_35 = " - Bilder: " & int_Anz_Bild.ToString & vbNewLine

        str_Info = str_Info_1 & str_Info_21 & str_Info_31 & str_Info_32 & str_Info_33 & str_Info_35

        Dim strText As String = "Soll der Datensatz wirklich gelöscht werden? "
        ' MessageBoxDefaultButton.Button2 preselects Cancel, so pressing Enter does not delete.
        ' The body lists the counts and the caption holds the question.
        Dim result As DialogResult = MessageBox.Show(str_Info, strText, MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        ' Only Cancel aborts; OK falls through to the deletes. No transaction is opened here, so
        ' deletes that have already run stay in place if a later one fails.
        If result = DialogResult.Cancel Then        ' Cancel = Datensatz nicht löschen
            Exit Sub
        End If

        ' Dependent rows are removed before Person_Del_Basis deletes the t01_Person row. The role,
        ' comment and picture groups are skipped when their count is 0.
        If int_Anz_Paten > 0 Then
            Person_Del_Paten()      ' Person - Rolle Pate

        End If

        If int_Anz_Zeuge > 0 Then
            Person_Del_Zeugen()      ' Person - Rolle Zeuge

        End If

        If int_Anz_Eltern > 0 Then
            Person_Del_Eltern()      ' Person - Rolle Eltern

        End If

        If int_Anz_Kamm > 0 Then
            Person_Del_Kommentar()      ' Person - Kommentare

        End If

        If int_Anz_Bild > 0 Then
            Person_Del_Bilder()      ' Person - Bilder

        End If

        ' These branches depend on int_Merk_Tab_* values that are not computed in this method, so
        ' they must already describe the current person when Person_Delete is called.
        If int_Merk_Tab_Anschr > 0 Then         ' Personen - Adresse
            Person_Del_Adresse()
        End If

        If int_Merk_Tab_Beruf > 0 Then
            Person_Del_Beruf()
        End If

        If int_Merk_Tab_Text > 0 Then           ' Personen - Text
            Person_Del_Text()
        End If

        If int_Merk_Tab_Beerd > 0 Then          ' Personen - Beerdigung
            Person_Del_Beerd()
        End If

        If int_Merk_Tab_Taufe > 0 Then          ' Personen - Taufe
            Person_Del_Taufe()
        End If

        If int_Merk_Tab_Ehe > 0 Then            ' Personen - Eheverweis, Ehedaten
            Person_Del_Ehe()
        End If

        ' Runs unconditionally after the optional deletes, and ID_Tab_Fuell runs only once all
        ' rows are gone.
        Person_Del_Basis()              ' Personen - Hauptdaten, Kommentare und Reverenzen
        Cls_02_DB.ID_Tab_Fuell()
        Cls_20_Blaettern.Blaettern_First()         ' Blättern - Anzeige erster Satz nach Löschung

    End Sub

    ''' <summary>
    ''' Deletes the person's role rows of types 5 and 6 with two separate statements. The second
    ''' statement runs even if the first fails, because each error is only shown.
    ''' </summary>
    Public Shared Sub Person_Del_Paten()                                ' Person löschen

        mySelect.Connection = con                                       ' mySelect: String Rolle Pate löschen
        mySelect.CommandText = "delete * from t05_Rolle where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 5"

        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try
        mySelect.Connection = con                                       ' mySelect: String Rolle Pate löschen
        mySelect.CommandText = "delete * from t05_Rolle where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 6"

        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same pattern for types 7, 8 and 9, one statement each, matching the three counts
    ''' summed in Person_Delete.
    ''' </summary>
    Public Shared Sub Person_Del_Zeugen()                                ' Person löschen

        mySelect.Connection = con                                       ' mySelect: String Zeugen Kind löschen Rolle
        mySelect.CommandText = "delete * from t05_Rolle where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 7"

        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

        mySelect.Connection = con                                       ' mySelect: String Zeugen Mann löschen Rolle
        mySelect.CommandText = "delete * from t05_Rolle where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 8"

        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

        mySelect.Connection = con                                       ' mySelect: String Zeugen Trauung löschen Rolle
        mySelect.CommandText = "delete * from t05_Rolle where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 9"

        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub

    ''' <summary>
    ''' Removes the type 3 role rows, which Person_Delete shows as the Elternverweis count.
    ''' </summary>
    Public Shared Sub Person_Del_Eltern()                                ' Person löschen

        mySelect.Connection = con                                       ' mySelect: String Eltern löschen Rolle
        mySelect.CommandText = "delete * from t05_Rolle where t05_FK_t01 = " & p_int_ID.ToString & " and t05_Typ = 3"

        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the t10_KommNr row keyed by the person ID itself, then all t11_Kommentar rows linked
    ''' by t11_FK_t01. Person_Del_Basis deletes the same t10_KommNr row again, so it is removed even
    ''' when this routine is skipped because there are zero comments.
    ''' </summary>
    Public Shared Sub Person_Del_Kommentar()
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t10_KommNr where t10_ID = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

        mySelect.Connection = con                                       ' mySelect: String Kommentare löschen
        mySelect.CommandText = "delete * from t11_Kommentar where t11_FK_t01 = " & p_int_ID.ToString

        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub

    ''' <summary>
    ''' Removes every picture linked by t09_FK_t01; Person_Delete calls it only when int_Anz_Bild is
    ''' above 0.
    ''' </summary>
    Public Shared Sub Person_Del_Bilder()
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t09_Bild where t09_FK_t01 = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub


    ''' <summary>
    ''' t12_Text, like t02_Taufe and t03_Beerd, is matched on its own ID column with the person ID
    ''' rather than through a foreign-key column.
    ''' </summary>
    Public Shared Sub Person_Del_Text()
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t12_Text where t12_ID = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub

    ''' <summary>
    ''' Removes every occupation row linked by t07_FK_t01; Person_Delete calls it only when
    ''' int_Merk_Tab_Beruf is above 0.
    ''' </summary>
    Public Shared Sub Person_Del_Beruf()
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t07_Beruf where t07_FK_t01 = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub


    ''' <summary>
    ''' Removes every address row linked by t06_FK_t01.
    ''' </summary>
    Public Shared Sub Person_Del_Adresse()
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t06_Adr where t06_FK_t01 = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub


    Public Shared Sub Person_Del_Beerd()
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t03_Beerd where t03_ID = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub

    Public Shared Sub Person_Del_Taufe()
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t02_Taufe where t02_ID = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub


    ''' <summary>
    ''' Removes the marriage detail rows first, then the marriage links. For each index from 0 to
    ''' int_Ehe, the partner ID comes from te_lng_ID. The matching t04_Ehe row is read to get
    ''' t04_FK_ID, and the t041_EheDaten row with that ID is deleted. te_lng_ID and int_Ehe are
    ''' filled outside this class and must describe the current person's partners.
    ''' </summary>
    Public Shared Sub Person_Del_Ehe()

        mySelect.Connection = con
        Dim ReadOK                 ' mySelect: String DataReader
        Dim DBReader As OleDb.OleDbDataReader

        ' Runs from 0 to int_Ehe inclusive, so it visits int_Ehe + 1 entries of te_lng_ID.
        For int_Ehe_Nr As Integer = 0 To int_Ehe      ' Anzahl Eheverweise

            p_int_Ehe = te_lng_ID(int_Ehe_Nr)
            str_Where = " where t04_Partner1 = " & p_int_ID.ToString & " and t04_Partner2 = " & p_int_Ehe.ToString
            mySelect.CommandText = "select * from t04_Ehe" & str_Where

            Try
                DBReader = mySelect.ExecuteReader
                ' If several rows match, the last one read supplies dbl_Ehe41. If none match,
                ' dbl_Ehe41 keeps its previous value, and the delete below uses that value.
                While DBReader.Read
                    ReadOK = DBReader.Item("t04_FK_ID")
                    dbl_Ehe41 = ReadOK
                End While
                ' The reader is closed before the shared command is reused for the delete, because
                ' the connection cannot run another command while a reader is open on it.
                DBReader.Close()
            Catch exc As Exception
                Dim msg2 = exc.Message
                MsgBox(msg2)
            End Try

            mySelect.Connection = con
            mySelect.CommandText = "delete * from t041_EheDaten where t041_ID = " & dbl_Ehe41.ToString
            Try
                DB_Anz = mySelect.ExecuteNonQuery
            Catch exc As Exception
                Dim msg2 = exc.Message
                MsgBox(msg2)
            End Try
        Next

        ' The link rows are deleted only after the loop, because the loop reads t04_Ehe to find
        ' the detail IDs. Both directions are removed, Partner1 here and Partner2 next, so no
        ' t04_Ehe row still names the deleted person.
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t04_Ehe where t04_Partner1 = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try


        mySelect.Connection = con
        mySelect.CommandText = "delete * from t04_Ehe where t04_Partner2 = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub

    ''' <summary>
    ''' Besides the t01_Person row, removes the person's rows in t10_KommNr, t13_Quelle, t21_Search,
    ''' t88_Historie and t99_Aufgabe.
    ''' </summary>
    Public Shared Sub Person_Del_Basis()                        ' Personen - Hauptdaten, Kommentare und Reverenzen

        ' The main row is deleted first; the following deletes still run if it fails, since errors
        ' are only shown.
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t01_Person where t01_ID = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

        mySelect.Connection = con
        mySelect.CommandText = "delete * from t10_KommNr where t10_ID = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

        mySelect.Connection = con
        ' Uses a positional OleDb parameter instead of appending the ID as text. Parameters.Clear
        ' before and after keeps this value from carrying over into other statements that share
        ' mySelect.
        mySelect.CommandText = "delete * from t13_Quelle where t13_ID_t01 = ?"
        mySelect.Parameters.Clear()
        mySelect.Parameters.AddWithValue("?", p_int_ID)
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try
        mySelect.Parameters.Clear()

        mySelect.Connection = con
        ' Like the next two deletes, this removes every row linked to the person through its
        ' FK_t01 column, whatever the earlier counts were.
        mySelect.CommandText = "delete * from t21_Search where t21_FK_t01 = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try
        mySelect.Connection = con
        mySelect.CommandText = "delete * from t88_Historie where t88_FK_t01 = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

        mySelect.Connection = con
        mySelect.CommandText = "delete * from t99_Aufgabe where t99_FK_t01 = " & p_int_ID.ToString
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch exc As Exception
            Dim msg2 = exc.Message
            MsgBox(msg2)
        End Try

    End Sub

End Class
