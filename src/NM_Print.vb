' Prints or previews a list of ancestors or descendants for a chosen person. int_Merk_Liste
' selects the list type: 1 for ancestors and 2 for descendants. The user types or searches an ID,
' and the matching name is shown as a check. Drucken or Vorschau then fills the shared Gen_Zeil
' row arrays through the Read_Start_Person routines and passes PrintDoc to a print dialog or
' preview. BeginPrint resets the row and page counters, and each PrintPage call draws one page,
' continuing from Gen_Merk_Zeile.
Imports System.Drawing.Printing
Public Class NM_Print
    '******************************************************************************
    'Änderung:  30.05.2023 / Erstellung neue Maske für Druck
    '
    '**************************************************************************
    '**************************************************************
    '**
    '** *** Deklaration der spezifischen Variablen
    '**
    '**************************************************************
    Private WithEvents PrintDoc As New PrintDocument()
    '**************************************************************
    '**
    '** *** Einleitende Subs
    '**
    '**************************************************************
    Private Sub NM_Print_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '********************************************************************************
        '* Load-Event
        '********************************************************************************
        PrintDoc.DefaultPageSettings.Landscape = Querformat
        Mask_Pos_91()
        ' Pressing Enter runs the preview, not the direct print.
        Me.AcceptButton = bt_P_Vorschau
    End Sub
    Private Sub Bt_P_Cancel_Click(sender As Object, e As EventArgs) Handles bt_P_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Tx_P_ID_TextChanged(sender As Object, e As EventArgs) Handles tx_P_ID.TextChanged
        ' Empty or non-numeric input clears the name label and skips the lookup, so the assignment
        ' of text to dbl_ID below only ever sees numeric text.
        If Not IsNumeric(tx_P_ID.Text) Then
            lbl_P_Name.Text = ""
            Return
        End If
        dbl_ID = tx_P_ID.Text
        ' The read is used here only to fetch p_str_Name and p_str_Vorname for the entered ID, for
        ' the label.
        Person_Read_t01_Basis()
        lbl_P_Name.Text = p_str_Name + ", " + p_str_Vorname
        ' Back to the person shown in the main window, so a later save goes to it.
        dbl_ID = lng_ID(int_Zeig_Pers)
        Person_Read_t01_Basis()
    End Sub

    Private Sub Bt_P_Search_Click(sender As Object, e As EventArgs) Handles bt_P_Search.Click
        ' int_Merk_STyp is set before the mask change, and the found ID is read back from p_int_ID
        ' afterwards.
        int_Merk_STyp = 8
        Maskenwechsel_Search()
        ' Assigning the text raises TextChanged, which looks up and shows the name.
        tx_P_ID.Text = p_int_ID
    End Sub

    Private Sub B_P_Print_Click(sender As Object, e As EventArgs) Handles bt_P_Print.Click
        ' Only emptiness is checked; a non-numeric ID still reaches the list routines.
        If tx_P_ID.Text = "" Then
            MessageBox.Show("Keine Auswahl getroffen! - Auswählen oder Abbruch")
            Return
        End If
        ' The list is rebuilt before every print so that Gen_Zeil and Gen_Zeilen match the current
        ' ID. With any int_Merk_Liste other than 1 or 2, the rows already in the arrays are
        ' printed.
        If int_Merk_Liste = 1 Then
            Liste_Vorfahren()
        End If
        If int_Merk_Liste = 2 Then
            Liste_Nachfahren()
        End If
        PrintDialogS.Document = PrintDoc
        ' The form closes and the main window returns whether the dialog was confirmed or
        ' cancelled.
        If PrintDialogS.ShowDialog() = DialogResult.OK Then PrintDoc.Print()
        Me.Close()
        My.Forms.GalvaTor.Visible = True
    End Sub

    Private Sub Bt_P_Vorschau_Click(sender As Object, e As EventArgs) Handles bt_P_Vorschau.Click
        If tx_P_ID.Text = "" Then
            MessageBox.Show("Keine Auswahl getroffen! - Auswählen oder Abbruch")
            Return
        End If
        If int_Merk_Liste = 1 Then
            Liste_Vorfahren()
        End If
        If int_Merk_Liste = 2 Then
            Liste_Nachfahren()
        End If
        PrintPrev1.PrintPreviewControl.AutoZoom = True
        ' Setting Zoom switches AutoZoom off again, so the preview opens at 110 percent.
        PrintPrev1.PrintPreviewControl.Zoom = 1.1
        PrintPrev1.AutoSizeMode = AutoSizeMode.GrowAndShrink
        PrintPrev1.WindowState = FormWindowState.Maximized
        PrintPrev1.Document = PrintDoc
        response = PrintPrev1.ShowDialog
        ' Confirming prints directly and keeps this dialog open for another list. Any other result
        ' closes it and shows the main window again.
        If response = MsgBoxResult.Ok Then
            PrintDoc.Print()
        End If
        If response <> MsgBoxResult.Ok Then
            Me.Close()
            My.Forms.GalvaTor.Visible = True
        End If
    End Sub

    Private Sub Liste_Vorfahren()
        Read_Start_Person_Vorfahren()
    End Sub
    Private Sub Liste_Nachfahren()
        Read_Start_Person_Nachfahren()
    End Sub
    ''' <summary>
    ''' Resizes all eight column arrays to upper bound i23, dropping their contents, and stores i23
    ''' as the last valid row index. For example, i23 = 9 gives rows 0 to 9, which is ten lines.
    ''' </summary>
    Public Shared Sub ClearGenZeilen(i23 As Integer)
        ReDim Gen_Zeil1(i23)
        ReDim Gen_Zeil2(i23)
        ReDim Gen_Zeil3(i23)
        ReDim Gen_Zeil4(i23)
        ReDim Gen_Zeil5(i23)
        ReDim Gen_Zeil6(i23)
        ReDim Gen_Zeil7(i23)
        ReDim Gen_Zeil8(i23)
        Gen_Zeilen = i23
    End Sub
    ' Each print (the preview's, its toolbar's, Drucken's) starts at the first row and page.
    Private Sub PrintDoc_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDoc.BeginPrint
        int_Anz_Sub = 0
        Gen_Merk_Zeile = 0
    End Sub
    Private Sub PrintDoc_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDoc.PrintPage
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
        With e.Graphics
            Dim f_NMS1 As New Font("Arial", 12)
            Dim f_NMS2 As New Font("Arial", 10)
            Dim f_NMS3 As New Font("Arial", 8)
            Dim f_NMS4 As New Font("Arial", 8, FontStyle.Bold)
            Dim str_Dat As String = str_AktDatP
            ' Rows are spaced by the 10 pt line height although they are drawn in 8 pt, which
            ' leaves a gap between lines. The 8 pt height spaces the title and the footer.
            Dim heightF1 As Single = f_NMS2.GetHeight(e.Graphics)
            Dim f_NM_S5 As Single = f_NMS3.GetHeight(e.Graphics)
            'Drucker-DL 
            Dim right_Drucker As Integer = e.MarginBounds.Right
            Dim top_Drucker As Integer = e.MarginBounds.Top
            Dim left_Drucker As Integer = e.MarginBounds.Left
            Dim bottom_Drucker As Integer = e.MarginBounds.Bottom
            'Seitenlänge
            Dim width_Col As Integer = right_Drucker - left_Drucker
            'Abstand für Spalten  - 20 soll bei 2cm Gesamtabstand bleiben
            Dim l_Abst_Col As Integer = 20
            'First Col 
            Dim FCol_S_01 As Double = width_Col / 8
            Dim l_Col01 As Integer = left_Drucker
            Dim l_Col02 As Integer = left_Drucker + l_Abst_Col
            ' Offsets are in MarginBounds units (hundredths of an inch). Columns one and two start
            ' at the left margin and 20 units right of it; column three starts at one eighth of
            ' the printable width.
            Dim l_Col03 As Double = left_Drucker + FCol_S_01
            'Spaltenbrerite
            Dim l_Spaltbr01 As Double = width_Col / 2 + l_Abst_Col * 7
            Dim l_Spaltbr02 As Double = width_Col / 2 + l_Abst_Col * 12
            Dim l_Spaltbr03 As Double = width_Col / 2 + l_Abst_Col * 15
            Dim l_Spaltbr04 As Double = width_Col / 2 + l_Abst_Col * 19
            Dim l_Spaltbr05 As Double = width_Col / 2 + l_Abst_Col * 24
            Dim l_Spaltbr06 As Double = width_Col / 3
            '
            Dim l_Spaltbr07 As Double = right_Drucker / 3
            ' The date and page number start at five sixths of the right margin's x. For example,
            ' a right margin of 1069 gives about 891.
            Dim ls_Seite As Double = right_Drucker / 2 + l_Spaltbr07
            ' The footer rule sits one 10 pt line above the bottom margin, and the footer text one
            ' 8 pt line below that rule.
            Dim y_Fuß As Single = bottom_Drucker - heightF1
            Dim y_Fuß_Z As Single = y_Fuß - heightF1 * 2
            ' Title, footer text and column headings are set from int_Merk_Liste on every page,
            ' before drawing.
            Print_Kopf()
            Print_Fuss()
            Spaltenkopf()
            e.HasMorePages = False
            ' int_Z_gedr starts at -1, so a full page of int_NF_Seit_Max + 1 rows ends with it
            ' equal to int_NF_Seit_Max.
            Dim int_Z_gedr As Integer = -1
            Dim intB_Seit As Integer
            Dim i1 As Integer
            'Kopf 
            Dim r1 As New Rectangle(left_Drucker, top_Drucker, width_Col, heightF1 * 2)
            .FillRectangle(Brushes.LightGray, r1)
            top_Drucker = top_Drucker + f_NM_S5
            .DrawString(tx_Kopf01, f_NMS1, Brushes.Black, left_Drucker, top_Drucker)
            top_Drucker = top_Drucker + f_NM_S5 * 2

            .DrawString(Gen_Head01, f_NMS3, Brushes.Black, l_Col01, top_Drucker)
            .DrawString(Gen_Head02, f_NMS3, Brushes.Black, l_Col02, top_Drucker)
            .DrawString(Gen_Head03, f_NMS3, Brushes.Black, l_Col03, top_Drucker)
            .DrawString(Gen_Head04, f_NMS3, Brushes.Black, l_Spaltbr01, top_Drucker)
            .DrawString(Gen_Head05, f_NMS3, Brushes.Black, l_Spaltbr02, top_Drucker)
            .DrawString(Gen_Head06, f_NMS3, Brushes.Black, l_Spaltbr03, top_Drucker)
            .DrawString(Gen_Head07, f_NMS3, Brushes.Black, l_Spaltbr04, top_Drucker)
            .DrawString(Gen_Head08, f_NMS3, Brushes.Black, l_Spaltbr05, top_Drucker)
            top_Drucker = top_Drucker + heightF1 * 2
            ' The loop bounds are inclusive, so each page holds up to int_NF_Seit_Max + 1 rows.
            ' For example, Gen_Merk_Zeile 0 with a limit of 39 prints rows 0 to 39.
            intB_Seit = Gen_Merk_Zeile + int_NF_Seit_Max
            For i1 = Gen_Merk_Zeile To intB_Seit
                ' Past the last row, the counter is forced to the full-page value, so the final,
                ' partial page also gets its footer.
                If i1 > Gen_Zeilen Then
                    int_Z_gedr = int_NF_Seit_Max
                    Exit For
                End If
                .DrawString(Gen_Zeil1(i1), f_NMS3, Brushes.Black, l_Col01, top_Drucker)
                .DrawString(Gen_Zeil2(i1), f_NMS3, Brushes.Black, l_Col02, top_Drucker)
                '06.02.2024  - BOLD
                .DrawString(Gen_Zeil3(i1), f_NMS4, Brushes.Black, l_Col03, top_Drucker)

                .DrawString(Gen_Zeil4(i1), f_NMS3, Brushes.Black, l_Spaltbr01, top_Drucker)
                .DrawString(Gen_Zeil5(i1), f_NMS3, Brushes.Black, l_Spaltbr02, top_Drucker)
                .DrawString(Gen_Zeil6(i1), f_NMS3, Brushes.Black, l_Spaltbr03, top_Drucker)
                .DrawString(Gen_Zeil7(i1), f_NMS3, Brushes.Black, l_Spaltbr04, top_Drucker)
                .DrawString(Gen_Zeil8(i1), f_NMS3, Brushes.Black, l_Spaltbr05, top_Drucker)
                top_Drucker = top_Drucker + heightF1
                int_Z_gedr = int_Z_gedr + 1
                ' Gen_Merk_Zeile carries the next row into the following PrintPage call.
                Gen_Merk_Zeile = i1 + 1
            Next i1
            'Fuss 
            If int_Z_gedr = int_NF_Seit_Max Then
                .DrawLine(Pens.Black, left_Drucker, y_Fuß, right_Drucker, y_Fuß)
                y_Fuß = y_Fuß + f_NM_S5
                .DrawString(tx_Fuss01, f_NMS3, Brushes.Black, left_Drucker, y_Fuß)
                .DrawString(str_Dat + " " + TimeString + " Seite: " + (int_Anz_Sub + 1).ToString + "/" + int_Anz_Seit.ToString, f_NMS3, Brushes.Black, ls_Seite, y_Fuß)
                int_Anz_Sub = int_Anz_Sub + 1
                ' More pages are requested whenever the whole list exceeds one page's limit, not
                ' the rows still left. The page counter check below ends the job: with
                ' int_Anz_Seit = 3, the third page sets int_Anz_Sub to 3 and stops.
                If Gen_Zeilen > int_NF_Seit_Max Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If
            Else
                ' Reached only when the loop neither ran out of rows nor filled a page, e.g. when
                ' int_NF_Seit_Max is negative and the loop body never runs.
                e.HasMorePages = False
            End If
            If int_Anz_Sub = int_Anz_Seit Then
                e.HasMorePages = False
            End If
        End With
    End Sub
    Public Shared Sub Print_Kopf()
        ' Any other list value leaves tx_Kopf01 as it was.
        If int_Merk_Liste = 1 Then
            tx_Kopf01 = "Vorfahrenliste"
        End If
        If int_Merk_Liste = 2 Then
            tx_Kopf01 = "Nachfahrenliste"
        End If
    End Sub
    Public Shared Sub Print_Fuss()
        tx_Fuss01 = str_Prog_Name + " " + str_Prog_Rel + " " + str_Copyright
    End Sub

    Private Sub Spaltenkopf()
        ' All eight headings are cleared first, so an unknown list type prints none and the
        ' ancestor list leaves column six blank.
        Gen_Head01 = ""
        Gen_Head02 = ""
        Gen_Head03 = ""
        Gen_Head04 = ""
        Gen_Head05 = ""
        Gen_Head06 = ""
        Gen_Head07 = ""
        Gen_Head08 = ""
        If int_Merk_Liste = 1 Then
            Gen_Head01 = "Gen."
            Gen_Head02 = "Verwandt"
            Gen_Head03 = "Name"
            Gen_Head04 = "DB_ID"
            Gen_Head05 = "Kekule"
            Gen_Head07 = "Geb.Dat"
            Gen_Head08 = "St.Dat"
        End If
        If int_Merk_Liste = 2 Then
            Gen_Head01 = "Gen."
            Gen_Head02 = "Verwandt"
            Gen_Head03 = "Name"
            Gen_Head04 = "DB_ID"
            Gen_Head05 = "ID Vater"
            Gen_Head06 = "ID Mutter"
            Gen_Head07 = "Geb.Dat"
            Gen_Head08 = "St.Dat"
        End If
    End Sub

End Class
