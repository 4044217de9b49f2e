Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.Drawing.Printing

Public Class GalvaTor_Search

    ''' <summary>
    ''' PrintDoc raises PrintPage once per page, so the paging state has to survive between calls in
    ''' DGVZeilenIndex and DruckZeile.
    ''' </summary>
    Private WithEvents PrintDoc As New PrintDocument

    ''' <summary>
    ''' Orientation is taken from Querformat before any print. The sort button stays hidden until a
    ''' search has filled the grid.
    ''' </summary>
    Private Sub GalvaTor_10_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PrintDoc.DefaultPageSettings.Landscape = Querformat
        Mask_Pos_91()
        bt_91_Sort.Visible = False
        Text = str_Search_Header + str_Sel_Anz

        ' Enter in any criteria box starts the search.
        AcceptButton = Me.bt_91_Go
    End Sub

    ''' <summary>
    ''' The title is rebuilt after Verarb_Detail, so it shows str_Sel_Anz and str_Sort_Folge as the
    ''' search left them.
    ''' </summary>
    Private Sub Bt_91_Go_Click(sender As Object, e As EventArgs) Handles bt_91_Go.Click

        Verarb_Detail()
        Text = str_Search_Header + str_Sel_Anz + str_Sort_Folge
        bt_91_Sort.Visible = True

    End Sub

    Private Sub Bt_91_Cancel_Click(sender As Object, e As EventArgs) Handles bt_91_Cancel.Click
        Close()
    End Sub

    Private Sub Bt_91_Neu_Click(sender As Object, e As EventArgs) Handles bt_91_Neu.Click
        GalvaTor_PersK.Visible = True
    End Sub

    Private Sub Bt91_Print_Click(sender As Object, e As EventArgs) Handles bt_91_Print.Click
        '
        ' Drucke die DataGridView
        '

        ' An empty list (no search yet, no hits) has no rows to print.
        If dgv_91_Tab.Rows.Count = 0 Then Exit Sub
        PrintDialogS.Document = PrintDoc
        If PrintDialogS.ShowDialog() <> DialogResult.OK Then Exit Sub
        ' This must run before Print(), because PrintPage divides every column width by
        ' int_GBreite.
        SpaltenBreitenErmitteln()
        PrintDoc.Print()
    End Sub

    ''' <summary>
    ''' A header click only records the sort key and flips the direction. The rows are not reordered
    ''' here. Example: with SortDir "ASC", clicking column 3 stores str_t91_Head(3) + " DESC".
    ''' </summary>
    Private Sub Dgv_91_Tab_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgv_91_Tab.ColumnHeaderMouseClick
        '
        ' sortiere die geklickte Spalte
        '

        Dim Spalte As Integer = e.ColumnIndex

        ' Clicks on column 14 or 23 take the key from the next entry of str_t91_Head.
        If Spalte = 14 Then Spalte = 15
        If Spalte = 23 Then Spalte = 24
        str_Sort_Search = str_t91_Head(Spalte)
        ' Each click flips the direction, so any value other than "ASC" becomes "ASC".
        If SortDir = "ASC" Then
            SortDir = "DESC"
        Else
            SortDir = "ASC"
        End If
        str_Sort_Search = str_Sort_Search + " " + SortDir
    End Sub

    ''' <summary>
    ''' int_Merk_STyp, set by the caller, picks at most one block below. Cell 0 holds the ID column.
    ''' When a plausibility check sets int_Merk_Plausi_Search to 1, nothing is stored and the form
    ''' stays open.
    ''' </summary>
    Private Sub Dgv_91_Tab_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_91_Tab.CellContentClick
        '
        ' Übernahme der ausgewählten Person
        '

        dbl_Sel_ID = dgv_91_Tab.CurrentRow.Cells.Item(0).Value

        ' Search - Eingabe der Daten von Kind
        If int_Merk_STyp = 1 Then   ' Kind gesucht
            ' dbl_ID takes the chosen ID before the read that follows.
            dbl_ID = dbl_Sel_ID
            Person_Read_01()
            Me.Visible = False
        End If

        ' Search - Eingabe der Daten von Vater
        If int_Merk_STyp = 2 Then    ' Vater gesucht
            Plausi_Vater()
            If int_Merk_Plausi_Search = 1 Then Exit Sub
            ' Bei Tab_Grund > 0 der Vater aus dem Search liefert die Vater ID
            If int_Merk_Tab_Grund > 0 Then  ' Person_TabErg ohne Vater aufgerufen
                Person_Vater_Update()
                Person_Read_01()
            Else                            ' Aufruf aus GalvaTor
                p_int_Vater = dbl_Sel_ID
                GalvaTor.tx_10_Vater.Text = dbl_Sel_ID.ToString
                Person_Read_Vater()
                Mask_Out_Vater()
            End If
            Me.Visible = False
        End If

        ' Search - Eingabe der Daten von Mutter
        If int_Merk_STyp = 3 Then   ' Mutter gesucht
            Plausi_Mutter()
            If int_Merk_Plausi_Search = 1 Then Exit Sub
            ' Bei Tab_Grund > 0 die Mutter aus dem Search liefert die Mutter ID
            If int_Merk_Tab_Grund > 0 Then      ' Person_TabErg ohne Mutter aufgerufen
                Person_Mutter_Update()
                Person_Read_01()
            Else                                ' Aufruf aus GalvaTor
                p_int_Mutter = dbl_Sel_ID
                GalvaTor.tx_10_Mutter.Text = dbl_Sel_ID.ToString
                Person_Read_Mutter()
                Mask_Out_Mutter()
            End If
            Me.Visible = False
        End If

        ' Search - Eingabe der Daten von Taufpate
        If int_Merk_STyp = 4 Then   ' Taufpate gesucht
            Plausi_Taufpate()
            If int_Merk_Plausi_Search = 1 Then Exit Sub
            Person_Paten_Insert()
            Person_Read_01()
            Me.Visible = False
        End If

        ' Search - Eingabe der Daten von Ehe-Partner
        If int_Merk_STyp = 5 Then   ' Ehe-Partner gesucht
            Plausi_Ehe()
            If int_Merk_Plausi_Search = 1 Then Exit Sub
            Person_Ehe_Insert()
            Person_Read_01()
            Me.Visible = False
        End If

        ' Search - Eingabe der Daten von Trauzeuge
        If int_Merk_STyp = 6 Then   ' Trauzeuge Ehemann gesucht
            Plausi_Trauzeuge()
            If int_Merk_Plausi_Search = 1 Then Exit Sub
            ' 8 and 9 tell Person_Trauzeugen_Insert whose witness this is, so the value must be
            ' set before the call.
            int_TZ_Typ = 8
            Person_Trauzeugen_Insert()
            Person_Read_01()
            Me.Visible = False
        End If

        ' Search - Eingabe der Daten von Trauzeuge
        If int_Merk_STyp = 7 Then   ' Trauzeuge Ehefrau gesucht
            Plausi_Trauzeuge()
            If int_Merk_Plausi_Search = 1 Then Exit Sub
            int_TZ_Typ = 9
            Person_Trauzeugen_Insert()
            Person_Read_01()
            Me.Visible = False
        End If

        ' Search - Auswahl Person für einen Ausdruck
        If int_Merk_STyp = 8 Then   ' Auswahl für einen Druck
            ' A print selection only fills NM_Print's name label and ID box. No record is written.
            dbl_ID = dbl_Sel_ID
            Person_Read_t01_Basis()
            NM_Print.lbl_P_Name.Text = p_str_Name + ", " + p_str_Vorname
            NM_Print.tx_P_ID.Text = p_int_ID
            Me.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Shared, so it works on the default instance of the form. The print arrays are used for
    ''' indexes 0 to 15 only. Widths and headers are stored at the grid column index, while int_SPZ
    ''' counts only the visible columns.
    ''' </summary>
    Public Shared Sub GridSpalten()
        '
        ' Breite der sichtbaren Spalten in der DataGridView ermitteln
        '
        Dim i As Integer

        For i = 0 To 15
            int_Druck_Spalte(i) = 0
            int_Druck_Spaltx(i) = 0
            int_Druck_TabID(i) = 0
            str_Druck_Spalte(i) = ""
            str_Druck_SpaltN(i) = ""
        Next

        With GalvaTor_Search
            str_Sort_Folge = "  / Sortierfolge: Name, Vorname, GebDat"
            Dim SpaltenZahl As Integer = .dgv_91_Tab.ColumnCount   ' aktuelle Spaltenzahl
            int_SPZ = 0
            For i = 0 To SpaltenZahl - 1
                If .dgv_91_Tab.Columns.Item(i).Visible = True Then
                    SpaltenZahl = .dgv_91_Tab.Columns(i).Width  ' Originale Breite der Spalte
                    int_Druck_Spalte(i) = .dgv_91_Tab.Columns(i).Width
                    str_Druck_Spalte(i) = .dgv_91_Tab.Columns(i).HeaderText

                    int_SPZ = int_SPZ + 1   ' Spaltenzähler setzen
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Sums int_Druck_Spalte over indexes 0 to int_SPZ inclusive into int_GBreite, afresh for each
    ''' print. SpaltenBreiten is emptied here so that PrintPage can refill it.
    ''' </summary>
    Private Sub SpaltenBreitenErmitteln()
        '
        ' Breiten der Spalten in der GridView ermitteln
        '
        Dim G As Graphics
        G = dgv_91_Tab.CreateGraphics         ' als Referenz das GDI - Graphics- Objekt
        SpaltenBreiten.Clear()
        int_GBreite = 0
        Dim Index As Integer
        For Index = 0 To int_SPZ
            int_GBreite = int_GBreite + int_Druck_Spalte(Index)
        Next
    End Sub

    ''' <summary>
    ''' Called once per page. DGVZeilenIndex holds the first grid row of the current page, and it is
    ''' reset to 0 after the last page so the next print starts at the top.
    ''' </summary>
    Private Sub PrintDoc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDoc.PrintPage
        '
        ' Ereignisprozedur für jede zu druckende Seite
        '

        Dim G As Graphics

        e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
        e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias

        G = dgv_91_Tab.CreateGraphics        ' als Referenz das GDI - Graphics Objekt
        ' "Bg" has both an ascender and a descender, so the measured height covers a full line.
        ' Example: 15.6 measured plus a padding of 2 gives 17.6, which rounds to 18.
        TextHöhe = CType(G.MeasureString("Bg", dgv_91_Tab.Font).Height + ZellPadding, Integer)  ' Höhe wird aus aktuellem Font ermittelt
        HeaderHöhe = TextHöhe * 2    ' Doppelte Höhe der Zellen für HeaderText

        ' ----Berechnungen für die Seite vornehmen ---
        Dim PS As PageSettings                          ' Die Ausmaße des Ausdrucks
        PS = PrintDoc.DefaultPageSettings
        LRand = PS.Margins.Left                         ' Die Seitenränder und höhe
        RRand = PS.Margins.Right
        ROben = PS.Margins.Top
        RUnten = PS.Margins.Bottom

        ' PageSettings bounds and margins are in hundredths of an inch. Example: 1169 wide with
        ' 100 on each side leaves 969.
        PageWidth = Convert.ToInt32(PS.Bounds.Width - (RRand + LRand))
        PageHeight = PS.Bounds.Height - (ROben + RUnten)

        e.Graphics.DrawRectangle(System.Drawing.Pens.Black, Convert.ToSingle(LRand), Convert.ToSingle(ROben), Convert.ToSingle(PageWidth), Convert.ToSingle(PageHeight))


        ' Ende Berechnungen für die Seite ---
        PS = Nothing

        Dim S As Integer
        For S = 0 To int_SPZ
            ' Columns are scaled in proportion to their screen width. Example: 100 of a total 800
            ' on a 969-wide page gives about 121.
            SpaltenBreiten.Add(int_Druck_Spalte(S) * PageWidth / int_GBreite)  ' ergibt einen angepaßten Wert
        Next

        ' Druckränder als Startpunkte übernehmen
        PosY = Convert.ToInt32(ROben)
        PosX = Convert.ToInt32(LRand)

        ' Zu druckende Zeilen- und Spaltenzahlen feststellen
        dgv_MaxZeilenIndex = dgv_91_Tab.Rows.Count - 1
        dgv_MaxSpaltenIndex = int_SPZ
        ' Format für die Druckausgabe definieren
        sf.Alignment = StringAlignment.Near      ' Links bündig
        sf.LineAlignment = StringAlignment.Center ' Vertikal zentrieren

        '  Jetzt den Kopfteil einer Seite mit allen  Spalten ausgeben
        DruckSpalte = 0

        ' The header row is drawn again at the top of every page.
        Do
            ZellBox = New Rectangle(PosX, PosY, SpaltenBreiten(DruckSpalte), HeaderHöhe)  ' Geometrie DEFINIEREN
            ZellInhalt = str_Druck_Spalte(DruckSpalte)
            e.Graphics.FillRectangle(New SolidBrush(HeaderColor), ZellBox)               ' Füllt den Hintergrund der Zelle für den Kopf aus
            If DruckeGitternetzlinien = True Then
                e.Graphics.DrawRectangle(System.Drawing.Pens.Black, ZellBox.X, ZellBox.Y, ZellBox.Width, ZellBox.Height)
            End If

            e.Graphics.DrawString(ZellInhalt, dgv_91_Tab.Font, System.Drawing.Brushes.Black, ZellBox, sf)
            PosX = PosX + SpaltenBreiten(DruckSpalte)
            DruckSpalte = DruckSpalte + 1
        Loop Until DruckSpalte > int_SPZ

        ' Zeilenausgabe für eine Seite
        DruckZeile = 0
        PosX = Convert.ToInt32(LRand)    '' wieder von vorn
        PosY = Convert.ToInt32(ROben + HeaderHöhe)
        ' Rows continue from DGVZeilenIndex. The loop stops at the last row or when the next row
        ' would pass the bottom margin.
        Do
            For Spalte As Integer = 0 To int_SPZ - 1

                ZellInhalt = Convert.ToString(dgv_91_Tab.Rows(DruckZeile + DGVZeilenIndex).Cells(Spalte).Value)

                ZellBoxZ = New Rectangle(PosX, PosY, SpaltenBreiten(Spalte), TextHöhe)  ' Geometrie DEFINIEREN
                Dim Format = dgv_91_Tab.Columns(Spalte).DefaultCellStyle.Format.ToString
                ' Cells of a column with a DefaultCellStyle.Format are parsed with CDbl, so such a
                ' column must hold numeric text; an empty cell stays empty.
                If Format <> String.Empty And ZellInhalt <> "" Then ZellInhalt = CDbl(ZellInhalt).ToString(dgv_91_Tab.Columns(Spalte).DefaultCellStyle.Format.ToString())

                e.Graphics.FillRectangle(New SolidBrush(RowColor), ZellBoxZ)               ' Füllt den Hintergrund der Zelle für den Zeileninhalt aus ( Auch bei weißem Hintergrund
                If DruckeGitternetzlinien = True Then
                    e.Graphics.DrawRectangle(System.Drawing.Pens.Black, ZellBoxZ.X, ZellBoxZ.Y, ZellBoxZ.Width, ZellBoxZ.Height)
                End If

                ZellBoxZ = New Rectangle(PosX, PosY, SpaltenBreiten(Spalte), TextHöhe)  ' Geometrie DEFINIEREN
                e.Graphics.DrawString(ZellInhalt, dgv_91_Tab.Font, System.Drawing.Brushes.Black, ZellBoxZ, sf)
                PosX = PosX + SpaltenBreiten(Spalte)
            Next
            PosX = Convert.ToInt32(LRand)
            PosY = PosY + TextHöhe
            DruckZeile = DruckZeile + 1

        Loop Until (DruckZeile + DGVZeilenIndex > dgv_MaxZeilenIndex) OrElse (PageHeight + ROben < (PosY + TextHöhe))
        ' Hier muss erkannt werden, ob mindestens ein nächster Aufruf zu machen ist !!
        If (DruckZeile + DGVZeilenIndex) > dgv_MaxZeilenIndex Then
            ' Last page: the counters are reset so a later Print starts again at row 0.
            e.HasMorePages = False    ' Kein weiterer Aufruf der Seite
            DGVZeilenIndex = 0
            DruckSpalte = 0
            DruckZeile = 0
        Else
            ' The next call begins at the first row not yet printed.
            e.HasMorePages = True     ' Weiterer Aufruf der Seite
            DGVZeilenIndex = DruckZeile + DGVZeilenIndex
        End If

    End Sub

    Private Sub Druck_Spaltenkopf()
        ' Drucke die Spaltenüberschriften
    End Sub

    ''' <summary>
    ''' The fields move focus on when full: 50 characters for names and places, 2 for day and month,
    ''' 4 for year, 1 for sex.
    ''' </summary>
    Private Sub Tx_91_Name_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_Name_von.TextChanged
        If Len(tx_91_Name_von.Text) = 50 Then
            tx_91_Name_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_Name_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_Name_bis.TextChanged
        If Len(tx_91_Name_bis.Text) = 50 Then
            tx_91_Vorname_von.Focus()
        End If
    End Sub

    Private Sub Tx_91_Vorname_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_Vorname_von.TextChanged
        If Len(tx_91_Vorname_von.Text) = 50 Then
            tx_91_Vorname_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_Vorname_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_Vorname_bis.TextChanged
        If Len(tx_91_Vorname_bis.Text) = 50 Then
            tx_91_Geschlecht.Focus()
        End If
    End Sub

    Private Sub Tx_91_GDat_TT_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_GDat_TT_von.TextChanged
        If Len(tx_91_GDat_TT_von.Text) = 2 Then
            tx_91_GDat_MM_von.Focus()
        End If
    End Sub

    Private Sub Tx_91_GDat_MM_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_GDat_MM_von.TextChanged
        If Len(tx_91_GDat_MM_von.Text) = 2 Then
            tx_91_GDat_JJ_von.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A complete "von" year jumps to the "bis" day, so both dates are entered in one run.
    ''' </summary>
    Private Sub Tx_91_GDat_JJ_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_GDat_JJ_von.TextChanged
        If Len(tx_91_GDat_JJ_von.Text) = 4 Then
            tx_91_GDat_TT_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_GDat_TT_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_GDat_TT_bis.TextChanged
        If Len(tx_91_GDat_TT_bis.Text) = 2 Then
            tx_91_GDat_MM_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_GDat_MM_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_GDat_MM_bis.TextChanged
        If Len(tx_91_GDat_MM_bis.Text) = 2 Then
            tx_91_GDat_JJ_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_GDat_JJ_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_GDat_JJ_bis.TextChanged
        If Len(tx_91_GDat_JJ_bis.Text) = 4 Then
            tx_91_GOrt_von.Focus()
        End If
    End Sub

    Private Sub Tx_91_GOrt_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_GOrt_von.TextChanged
        If Len(tx_91_GOrt_von.Text) = 50 Then
            tx_91_GOrt_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_GOrt_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_GOrt_bis.TextChanged
        If Len(tx_91_GOrt_bis.Text) = 50 Then
            tx_91_SDat_TT_von.Focus()
        End If
    End Sub

    Private Sub Tx_91_SDat_TT_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_SDat_TT_von.TextChanged
        If Len(tx_91_SDat_TT_von.Text) = 2 Then
            tx_91_SDat_MM_von.Focus()
        End If
    End Sub

    Private Sub Tx_91_SDat_MM_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_SDat_MM_von.TextChanged
        If Len(tx_91_SDat_MM_von.Text) = 2 Then
            tx_91_SDat_JJ_von.Focus()
        End If
    End Sub

    Private Sub Tx_91_SDat_JJ_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_SDat_JJ_von.TextChanged
        If Len(tx_91_SDat_JJ_von.Text) = 4 Then
            tx_91_SDat_TT_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_SDat_TT_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_SDat_TT_bis.TextChanged
        If Len(tx_91_SDat_TT_bis.Text) = 2 Then
            tx_91_SDat_MM_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_SDat_MM_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_SDat_MM_bis.TextChanged
        If Len(tx_91_SDat_MM_bis.Text) = 2 Then
            tx_91_SDat_JJ_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_SDat_JJ_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_SDat_JJ_bis.TextChanged
        If Len(tx_91_SDat_JJ_bis.Text) = 4 Then
            tx_91_SOrt_von.Focus()
        End If
    End Sub

    Private Sub Tx_91_SOrt_von_TextChanged(sender As Object, e As EventArgs) Handles tx_91_SOrt_von.TextChanged
        If Len(tx_91_SOrt_von.Text) = 50 Then
            tx_91_SOrt_bis.Focus()
        End If
    End Sub

    Private Sub Tx_91_SOrt_bis_TextChanged(sender As Object, e As EventArgs) Handles tx_91_SOrt_bis.TextChanged
        If Len(tx_91_SDat_JJ_bis.Text) = 50 Then
            tx_91_SOrt_bis.Focus()
        End If
    End Sub

    ''' <summary>
    ''' One character for sex returns focus to Name_von, which closes the entry cycle.
    ''' </summary>
    Private Sub Tx_91_Geschlecht_TextChanged(sender As Object, e As EventArgs) Handles tx_91_Geschlecht.TextChanged
        If Len(tx_91_Geschlecht.Text) = 1 Then
            tx_91_Name_von.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens GalvaTor_Sort without waiting for it to close.
    ''' </summary>
    Private Sub Bt91_Sort_Click(sender As Object, e As EventArgs) Handles bt_91_Sort.Click
        GalvaTor_Sort.Show()
    End Sub
End Class
