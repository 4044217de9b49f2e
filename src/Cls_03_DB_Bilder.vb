' Manages the pictures and PDFs attached to record dbl_ID: the type-1 rows of t09_Bild, plus the
' files in that record's own folder under str_Pfad_Pic. Tab_Bilder reads the rows into the shared
' arrays str_PicName, str_PicBez and int_PicOK. Bild_Auswahl then adds folder files not yet
' recorded, and Bilder_Load writes the arrays into dgv_Pictures. Selecting a row goes through
' Bild_Aendern to Bild_Aendern_2, which uses the file extension to choose the picture box
' (Bild_Typ01) or the web browser (Bild_Typ02). Bild_Insert, Bild_Update and Bild_Delete number
' entries by t09_lfd and share the command mySelect, the connection con and result fields such as
' dbl_x, int_Find and int_Max_LFD.
Imports System.Data.OleDb
Imports System.IO.Directory
Imports System.Windows.Forms.DateTimePicker
Imports System.Windows.Forms.Screen
Imports System.Math
Imports System.Drawing.Drawing2D

Public Class Cls_03_DB_Bilder

    Sub New()
    End Sub

    ''' <summary>
    ''' Rebuilds the picture tab for the current record dbl_ID. It ends either with a placeholder
    ''' image when the record has no folder, or with the first numbered entry shown.
    ''' </summary>
    Public Shared Sub Tab_Bilder()

        ' The clause starts with a space and 'where' because it is appended straight after the
        ' table name, both in the count and in the select below.
        str_Where = " where t09_FK_t01 = " & dbl_ID.ToString() & " and t09_Typ = 1"
        int_AnzPic = GetNumberOfRecordsTyp(con, "t09_Bild", str_Where)

        str_PicDirectory = str_Pfad_Pic
        int_PicDir = 0
        str_FileName = ""
        GalvaTor.bt_Pic_Rotation.Visible = False

        ' Clears the PDF flag that Bild_Typ02 sets, since the display is rebuilt from scratch.
        If int_PDFZeigen = 1 Then int_PDFZeigen = 0
        str_PersPic = "#" & dbl_ID.ToString("000000")
        ' For record 42 and a base path P this gives P\#000042\ ; the trailing separator lets file
        ' names be appended directly.
        str_PicDirectory = str_PicDirectory & IO.Path.DirectorySeparatorChar & str_PersPic & IO.Path.DirectorySeparatorChar
        GalvaTor.dgv_Pictures.Rows.Clear()

        ' Without a folder the tab shows NoPicDirectory.png from the #000000 folder, int_PicDir =
        ' 1 marks this state, and the grid stays empty.
        If System.IO.Directory.Exists(str_PicDirectory) = False Then
            Filepdf = str_Pfad_Pic & "\#000000\" & "NoPicDirectory.png"
            Dim f As New IO.FileStream(Filepdf, IO.FileMode.Open, IO.FileAccess.Read)
            Using img_Tmp As Image = Image.FromStream(f)
                Img_Pers = New Bitmap(img_Tmp)
            End Using
            f.Close()
            f.Dispose()
            int_PicDir = 1
            With GalvaTor
                .tx_01_LFD.Text = ""
                .tx_01_Bez.Text = ""
            End With
            Bild_Typ01()
            Exit Sub
        End If

        Dim i, int_Anz, int_LFD As Integer
        Dim str_Text As String
        int_Anz = int_AnzPic
        ' With no rows the arrays still get 26 slots (indices 0 to 25), so Bild_Auswahl can append
        ' folder files without growing them at once.
        If int_Anz = 0 Then int_Anz = int_Anz + 1
        i = 0
        int_LFD = 0
        str_Text = ""

        ' Slots are indexed by t09_lfd, which must stay within 25 times the entry count; 3 entries
        ' give indices 0 to 75. Bild_Auswahl appends folder files after the database entries and
        ' grows the arrays when needed.
        ReDim str_PicBez(int_Anz * 25)
        ReDim str_PicName(int_Anz * 25)
        ReDim int_PicOK(int_Anz * 25)
        With mySelect
            .Connection = con
            .CommandText = "select * from t09_Bild" & str_Where
        End With
        Dim rstSQL As OleDbDataReader = mySelect.ExecuteReader
        Try
            ' A row with a null t09_lfd reuses the previous row's index (0 for the first row), so
            ' its values land in that slot. int_PicOK holds the index itself, so a slot counts as
            ' used only when its index is above 0.
            Do While rstSQL.Read()
                myNull = IsDBNull(rstSQL("t09_lfd"))
                If myNull = False Then int_LFD = CInt(rstSQL("t09_lfd"))
                myNull = IsDBNull(rstSQL("t09_Text"))
                If myNull = False Then str_PicBez(int_LFD) = CStr(rstSQL("t09_Text"))
                myNull = IsDBNull(rstSQL("t09_FileName"))
                If myNull = False Then str_PicName(int_LFD) = CStr(rstSQL("t09_FileName"))
                int_PicOK(int_LFD) = int_LFD
            Loop
        Finally
            rstSQL.Close()
        End Try

        With GalvaTor
            .tx_01_LFD.Text = ""
            .tx_01_Bez.Text = ""
        End With

        ' After this call int_AnzPic also counts the folder files appended by Bild_Auswahl, which
        ' has also filled the grid.
        Bild_Auswahl()

        ' Shows the first used slot; index 0 is never picked because int_PicOK(0) is 0. If entries
        ' 2 and 3 exist, i stops at 2 and that file is displayed.
        If int_AnzPic > 0 Then
            For i = 0 To int_AnzPic
                If int_PicOK(i) > 0 Then
                    str_Path_2 = str_PicDirectory & str_PicName(i)
                    str_FileName = str_PicName(i)
                    str_Text = str_PicBez(i)
                    Exit For
                End If
            Next
            With GalvaTor
                .tx_01_LFD.Text = CStr(i)
                .tx_01_Bez.Text = str_Text
            End With
            Bild_Aendern_2()
        End If

    End Sub

    ''' <summary>
    ''' Adds each file in str_PicDirectory whose name is not among the database names in slots 1 to
    ''' the original count. Each such file gets the slot after int_AnzPic and the description NEU,
    ''' and its int_PicOK equals that slot, so Tab_Bilder treats it as used.
    ''' </summary>
    Public Shared Sub Bild_Auswahl()

        Dim di As New System.IO.DirectoryInfo(str_PicDirectory)
        Dim aryFi As System.IO.FileInfo() = di.GetFiles()
        Dim fi As System.IO.FileInfo
        Dim i, int_Anz As Integer
        Dim str_File As String

        int_Anz = int_AnzPic

        For Each fi In aryFi
            str_File = fi.Name
            For i = 1 To int_Anz
                ' A match replaces the name with the marker XX, which the test below reads as
                ' already recorded.
                If str_PicName(i) = str_File Then str_File = "XX"
            Next
            If str_File <> "XX" Then
                int_AnzPic = int_AnzPic + 1
                If int_AnzPic > UBound(str_PicName) Then
                    ReDim Preserve str_PicName(int_AnzPic)
                    ReDim Preserve str_PicBez(int_AnzPic)
                    ReDim Preserve int_PicOK(int_AnzPic)
                End If
                str_PicName(int_AnzPic) = str_File
                str_PicBez(int_AnzPic) = "NEU"
                int_PicOK(int_AnzPic) = int_AnzPic
            End If
        Next
        Bilder_Load()

    End Sub

    ' -----------------------------------------------------------------------------------------------------
    ' Tabelle Bilder laden
    ' -----------------------------------------------------------------------------------------------------
    Public Shared Sub Bilder_Load()

        ' Writes one grid row per slot from 1 to int_AnzPic, showing slot number, description and
        ' file name; unfilled slots give empty cells. The delete button stays hidden until
        ' Bild_Aendern selects a row.
        Dim i As Integer
        With GalvaTor
            .dgv_Pictures.Rows.Clear()
            For i = 1 To int_AnzPic
                .dgv_Pictures.Rows.Add(New Object() {i.ToString(), str_PicBez(i), str_PicName(i)})
            Next i
            .bt_01_PicDel.Visible = False
        End With

    End Sub

    ''' <summary>
    ''' Reserves the next slot number in the text box for a new entry; nothing is written to the
    ''' database until Bild_Update or Bild_Insert runs.
    ''' </summary>
    Public Shared Sub Bild_Neu()
        With GalvaTor
            int_AnzPic = int_AnzPic + 1
            .tx_01_LFD.Text = CStr(int_AnzPic)
            .tx_01_Bez.Text = ""
        End With
    End Sub

    ''' <summary>
    ''' Copies the selected grid row into the text boxes and path fields, then shows its file. The
    ''' colour loop expects the grid to hold int_AnzPic rows, as Bilder_Load builds it, and repaints
    ''' them in col_Grid1 before marking the current row in col_Grid2.
    ''' </summary>
    Public Shared Sub Bild_Aendern()

        Dim i As Integer
        With GalvaTor
            .tx_01_LFD.Text = .dgv_Pictures.CurrentRow.Cells(0).Value
            .tx_01_Bez.Text = .dgv_Pictures.CurrentRow.Cells(1).Value
            .web_Brs1.Refresh()
            str_Path_2 = str_PicDirectory + .dgv_Pictures.CurrentRow.Cells(2).Value
            str_FileName = .dgv_Pictures.CurrentRow.Cells(2).Value
            For i = 0 To int_AnzPic - 1
                .dgv_Pictures.Rows(i).Cells(0).Style.BackColor = col_Grid1
                .dgv_Pictures.Rows(i).Cells(1).Style.BackColor = col_Grid1
                .dgv_Pictures.Rows(i).Cells(2).Style.BackColor = col_Grid1
            Next
            .dgv_Pictures.CurrentRow.Cells(0).Style.BackColor = col_Grid2
            .dgv_Pictures.CurrentRow.Cells(1).Style.BackColor = col_Grid2
            .dgv_Pictures.CurrentRow.Cells(2).Style.BackColor = col_Grid2
            .bt_01_PicDel.Visible = True
        End With
        Bild_Aendern_2()

    End Sub

    ''' <summary>
    ''' Compares the extension of str_FileName in upper case. JPG, JPEG, BMP, GIF, PNG and TIF set
    ''' int_Pic_OK to 1 and use the picture box, PDF sets 2 and uses the browser, and anything else
    ''' shows a message and stops. For example report.pdf becomes REPORT.PDF and opens in the
    ''' browser.
    ''' </summary>
    Public Shared Sub Bild_Aendern_2()

        Dim str_Text As String

        int_Pic_OK = 0
        Filepdf = str_PicDirectory & str_FileName

        str_Text = UCase(str_FileName)
        If str_Text.EndsWith(".JPG") Then int_Pic_OK = 1
        If str_Text.EndsWith(".JPEG") Then int_Pic_OK = 1
        If str_Text.EndsWith(".BMP") Then int_Pic_OK = 1
        If str_Text.EndsWith(".GIF") Then int_Pic_OK = 1
        If str_Text.EndsWith(".PNG") Then int_Pic_OK = 1
        If str_Text.EndsWith(".TIF") Then int_Pic_OK = 1
        If str_Text.EndsWith(".PDF") Then int_Pic_OK = 2

        If int_Pic_OK = 0 Then
            If MessageBox.Show("Für diesen Dateityp   existiert keine Anzeige", "Dateiendung", MessageBoxButtons.OK) = Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If
        End If

        ' An image is read by a stream, as the placeholder in Tab_Bilder, so the file stays free.
        If int_Pic_OK = 1 Then
            Dim f As New IO.FileStream(Filepdf, IO.FileMode.Open, IO.FileAccess.Read)
            Using img_Tmp As Image = Image.FromStream(f)
                ' The copy is scaled to the size of pbx_01_01 before it is stored for display.
                Img_Pers = AutoSizeImage(New Bitmap(img_Tmp), GalvaTor.pbx_01_01.Width, GalvaTor.pbx_01_01.Height)
            End Using
            f.Close()
            Bild_Typ01()
        End If
        If int_Pic_OK = 2 Then Bild_Typ02()

    End Sub

    ''' <summary>
    ''' Puts Img_Pers into the picture box and hides the browser; the rotation button is offered
    ''' only for images.
    ''' </summary>
    Public Shared Sub Bild_Typ01()
        With GalvaTor
            .pbx_01_01.Image = Img_Pers
            .bt_Pic_Rotation.Visible = True
            .web_Brs1.Visible = False
            .pbx_01_01.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Opens Filepdf in the web browser instead of the picture box and sets int_PDFZeigen to 1,
    ''' which Tab_Bilder clears again.
    ''' </summary>
    Public Shared Sub Bild_Typ02()

        With GalvaTor
            .pbx_01_01.Visible = False
            .bt_Pic_Rotation.Visible = False
            .web_Brs1.Visible = True
            .web_Brs1.Navigate(Filepdf)
            .web_Brs1.Show()
        End With
        int_PDFZeigen = 1

    End Sub

    ''' <summary>
    ''' Adds a type-1 t09_Bild row for the current record. Key, foreign key, number and type go into
    ''' the SQL text, while the file name str_FileName and the text from tx_01_Bez go through
    ''' parameters.
    ''' </summary>
    Public Shared Sub Bild_Insert()

        Dim myException As Exception

        ' The new t09_ID is one above dbl_Max_ID as left by DB_Tab_High. The new t09_lfd is one
        ' above the record's highest number, so entries 1 to 4 give 5, and none gives 1.
        DB_Tab_High("t09_ID", "t09_Bild")
        dbl_Max_ID = dbl_Max_ID + 1
        Bild_LFD_High()
        int_Max_LFD = int_Max_LFD + 1

        ' Daten vorbereiten
        str_DBD_t09 = " values ('" + dbl_Max_ID.ToString() + "',"
        str_DBD_t09 = str_DBD_t09 + "'" + dbl_ID.ToString() + "',"
        str_DBD_t09 = str_DBD_t09 + "'" + int_Max_LFD.ToString() + "',"
        str_DBD_t09 = str_DBD_t09 + "'" + "1" + "',"
        ' OleDb binds ? markers by position, so the two parameters below must be added in this
        ' order: file name first, then text.
        str_DBD_t09 = str_DBD_t09 + "?,"
        str_DBD_t09 = str_DBD_t09 + "?)"
        str_Tab = str_DBS_t09 + str_DBD_t09
        ' DB-Tabelle bearbeiten
        With mySelect
            .Connection = con
            .CommandText = "insert into t09_Bild " & str_Tab
            .Parameters.Clear()
            ' If() turns a Nothing value into an empty string before binding.
            .Parameters.AddWithValue("@FileName", If(str_FileName, ""))
            .Parameters.AddWithValue("@Text", If(GalvaTor.tx_01_Bez.Text, ""))
        End With
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch myException
            MsgBox(myException.Message)
            mySelect.Parameters.Clear()
            Exit Sub
        End Try
        mySelect.Parameters.Clear()

        With GalvaTor
            .tx_01_LFD.Text = int_Max_LFD.ToString()
            .tx_01_Bez.Text = ""
        End With
        ' During an import the display and int_Pic_DB are left unchanged.
        If int_Merk_Import = 0 Then
            Bild_Aendern_2()
            int_Pic_DB = 2
        End If

    End Sub

    ''' <summary>
    ''' Saves the description from tx_01_Bez for the entry numbered in tx_01_LFD. When the record
    ''' has no type-1 row with that number, a new entry is inserted instead.
    ''' </summary>
    Public Shared Sub Bild_Update()

        Dim myException As Exception

        ' Read_Bild sets int_Find and dbl_x only on a hit, so both are reset first. Val reads
        ' leading digits, so a blank box looks for number 0.
        int_Find = 0
        dbl_x = 0
        str_Where = "t09_FK_t01 = " & dbl_ID.ToString()
        str_Where = str_Where & " and t09_lfd = " & CInt(Val(GalvaTor.tx_01_LFD.Text)).ToString() & " and t09_Typ = 1"
        Read_Bild()

        If int_Find = 0 Then
            Bild_Insert()
            Exit Sub
        End If

        str_Tab = "t09_Text = ?"

        ' DB-Tabelle bearbeiten
        With mySelect
            ' No connection is set here; this relies on Read_Bild having just set
            ' mySelect.Connection to con.
            .CommandText = "update t09_Bild set " & str_Tab & " where t09_ID = " & dbl_x.ToString()
            .Parameters.Clear()
            .Parameters.AddWithValue("@Text", If(GalvaTor.tx_01_Bez.Text, ""))
        End With
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch myException
            MsgBox(myException.Message)
        End Try
        mySelect.Parameters.Clear()

    End Sub

    ''' <summary>
    ''' Deletes the entry numbered in tx_01_LFD and moves each higher number down by one. Deleting 2
    ''' from entries 1 to 4 turns 3 into 2 and 4 into 3, so the numbering has no gap.
    ''' </summary>
    Public Shared Sub Bild_Delete()

        Dim myException As Exception
        Dim i As Integer

        Dim int_Delete As Integer = CInt(Val(GalvaTor.tx_01_LFD.Text))
        str_Where = "t09_FK_t01 = " & dbl_ID.ToString()
        str_Where = str_Where & " and t09_lfd = " & int_Delete.ToString()

        dbl_x = 0
        ' DB-Tabelle bearbeiten
        With mySelect
            .Connection = con
            .CommandText = "delete * from t09_Bild where " & str_Where
        End With
        Try
            DB_Anz = mySelect.ExecuteNonQuery
        Catch myException
            MsgBox(myException.Message)
        End Try

        ' The highest remaining number bounds the renumbering loop; each pass looks up the row's
        ' t09_ID and updates that row by key.
        Bild_LFD_High()
        If int_Max_LFD > int_Delete Then
            int_Delete = int_Delete + 1
            For i = int_Delete To int_Max_LFD
                str_Where = "t09_FK_t01 = " & dbl_ID.ToString()
                str_Where = str_Where & " and t09_lfd = " & i.ToString()
                str_Where = str_Where & " and t09_Typ = 1"
                ' dbl_x is cleared each pass so a pass that finds no row does not reuse the
                ' previous row's ID.
                dbl_x = 0
                Read_Bild()

                Dim int_neu As Integer = i - 1
                str_Tab = "t09_lfd = " & int_neu.ToString()
                With mySelect
                    .CommandText = "update t09_Bild set " & str_Tab & " where t09_ID = " & dbl_x.ToString() & " and t09_Typ = 1"
                End With
                Try
                    DB_Anz = mySelect.ExecuteNonQuery
                Catch myException
                    MsgBox(myException.Message)
                End Try
            Next
        End If

    End Sub

    ''' <summary>
    ''' Selects rows with the caller's str_Where, which has no leading 'where'. Each matching row
    ''' stores its t09_ID in dbl_x and sets int_Find to 1, so with several matches the last one read
    ''' wins. The reader is closed so the shared command can run again.
    ''' </summary>
    Public Shared Sub Read_Bild()

        With mySelect
            .Connection = con
            .CommandText = "select * from t09_Bild where " & str_Where
        End With
        Try
            Dim rstSQL As OleDbDataReader = mySelect.ExecuteReader
            Do While rstSQL.Read()
                myNull = IsDBNull(rstSQL("t09_ID"))
                If myNull = False Then dbl_x = CDbl(rstSQL("t09_ID"))
                int_Find = 1
            Loop
            rstSQL.Close()
        Catch myException As Exception
            MsgBox(myException.Message)
        End Try

    End Sub

    ' -----------------------------------------------------------------------------------------------------
    ' Höchste LFD-Nummer suchen
    ' -----------------------------------------------------------------------------------------------------
    Public Shared Sub Bild_LFD_High()

        ' Looks up the record's highest t09_LFD over all types. With no rows MAX yields a null,
        ' the conversion to Integer fails, and the catch sets int_Max_LFD to 0.
        With mySelect
            .Connection = con
            .CommandText = "Select MAX(t09_LFD) from t09_Bild where t09_FK_t01 = " & dbl_ID.ToString()
        End With
        myAdapter.SelectCommand = mySelect
        Try
            int_Max_LFD = CInt(mySelect.ExecuteScalar())
        Catch myException As Exception
            int_Max_LFD = 0
        End Try

    End Sub

    ' ---------------------------------------------------------
    ' Auflösung anpassen
    ' ---------------------------------------------------------
    Public Shared Function AutoSizeImage(ByVal oBitmap As Image, ByVal maxWidth As Integer, ByVal maxHeight As Integer, Optional ByVal bStretch As Boolean = False) As Image

        ' Fits the image into maxWidth by maxHeight while keeping its aspect ratio. Only images
        ' larger than the box are shrunk unless bStretch is set, and smaller ones are returned as
        ' the same object.
        Dim fMaxImageRatio As Single = maxWidth / maxHeight
        Dim iWidth As Integer = oBitmap.Width
        Dim iHeight As Integer = oBitmap.Height
        Dim fImageRatio As Single = iWidth / iHeight

        If iWidth > maxWidth Or iHeight > maxHeight Or bStretch Then
            ' A ratio not above the box's means height is the limit. For a 400 by 300 box (ratio
            ' 1.33), a 600 by 800 image (0.75) becomes 225 by 300, while a 1600 by 900 image
            ' (1.78) becomes 400 by 225.
            If fImageRatio <= fMaxImageRatio Then
                iWidth = CInt(iWidth / (iHeight / maxHeight))
                iHeight = maxHeight
            Else
                iHeight = CInt(iHeight / (iWidth / maxWidth))
                iWidth = maxWidth
            End If

            ' The scaled copy is drawn with bicubic interpolation into a new bitmap of the
            ' computed size.
            Dim thumbnail As New Bitmap(iWidth, iHeight)
            Using g As Graphics = Graphics.FromImage(thumbnail)
                g.InterpolationMode = InterpolationMode.HighQualityBicubic
                g.DrawImage(oBitmap, New Rectangle(0, 0, iWidth, iHeight))
            End Using

            Return thumbnail
        Else
            Return oBitmap
        End If

    End Function

End Class
