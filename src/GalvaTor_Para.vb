''' <summary>
''' Maintains parameter tables, one tab per table, through a shared set of buttons whose visibility
''' and behaviour depend on two shared values. int_SelPara holds the active tab index (0 to 9), and
''' int_Para_DB holds the edit mode: 1 means a new entry, 2 means a change to an existing row.
''' Selecting a tab sets int_SelPara and shows the buttons that tab supports. The New, rebuild and
''' grid-click handlers set int_Para_DB and prepare the entry fields, and the OK handler dispatches
''' on both values to the matching insert or update routine. Four tables are loaded when the form
''' opens; the others are reloaded each time their tab is chosen.
''' </summary>
Public Class GalvaTor_Para
    Private Sub GalvaTor_Para_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim tt As New ToolTip()
        tt.SetToolTip(bt_201_Cancel, "Abbruch")
        tt.SetToolTip(bt_201_Neu, "Neuanlage")
        tt.SetToolTip(bt_201_kpl, "Neuaufbau")
        tt.SetToolTip(bt_201_Return, "Rücksprung")
        tt.SetToolTip(bt_201_OK, "Bestätigen")
        Me.Text = "Parameterdaten"
        int_SelPara = 0
        Cls_90_Mask_201.Mask_Pos_200()
        ' All five menu buttons are hidden first, and then only Cancel is shown again.
        MenueButtonSicht(False)
        bt_201_Cancel.Visible = True
        ' With mode 0, OK does nothing on tabs whose save depends on the mode until New, rebuild
        ' or a grid row sets it.
        int_Para_DB = 0
        'Tab-Seiten populieren
        Para_Datum_Load()
        Para_Altersgrenzen_Load()
        Para_Konf_Load()
        Para_Orte_Load()
    End Sub
    Private Sub Tb_Para_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tb_Para.SelectedIndexChanged
        Dim p_Index As Integer = tb_Para.SelectedIndex
        ' Each tab change first hides every button and the place entry group, so the Tab_ routine
        ' that follows only shows what its tab needs. int_Para_DB is not reset here, so a mode
        ' chosen on one tab carries over to the next.
        MenueButtonSicht(False)
        grp_Ort_Neu.Visible = False
        bt_201_Cancel.Visible = True
        ' The index follows the tab order. For example, index 7 runs Tab_7_Ort, which sets
        ' int_SelPara to 7 and shows New and rebuild.
        Select Case p_Index
            Case 0
                '  Start Auswahl Parameter BASIS
                Tab_0_Basis()
            Case 1
                ' Start Auswahl Parameter DATUM
                Tab_1_Datum()
            Case 2
                ' Start Auswahl Parameter ALTERN
                Tab_2_Alter()
            Case 3
                ' Start Auswahl Parameter KONFESSION
                Tab_3_Konf()
            Case 4
                ' Start Auswahl Parameter NAMEN
                Tab_4_Namen()
            Case 5
                ' Start Auswahl Parameter VORNAMEN
                Tab_5_Vornamen()
            Case 6
                ' Start Auswahl Parameter BERUFE
                Tab_6_Beruf()
            Case 7
                ' Start Auswahl Parameter ORTE
                Tab_7_Ort()
            Case 8
                ' Start Auswahl Parameter TOD
                Tab_8_Tod()
            Case 9
                ' Start Auswahl Parameter PRIV-ALLGEMEIN
                Tab_9_Allg()
        End Select
    End Sub
    Private Sub Tab_0_Basis()
        int_SelPara = 0
        bt_201_OK.Visible = True
        bt_201_Cancel.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_1_Datum()
        int_SelPara = 1
        bt_201_Neu.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_2_Alter()
        int_SelPara = 2
        bt_201_OK.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_3_Konf()
        int_SelPara = 3
        bt_201_Neu.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_4_Namen()
        int_SelPara = 4
        ' Names, first names, professions and death entries are reloaded on every selection of
        ' their tab, unlike the four tables loaded in the Load handler.
        Para_Namen_Load()
        bt_201_Neu.Visible = True
        bt_201_kpl.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_5_Vornamen()
        int_SelPara = 5
        Para_Vornamen_Load()
        bt_201_Neu.Visible = True
        bt_201_kpl.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_6_Beruf()
        int_SelPara = 6
        Para_Beruf_Load()
        bt_201_Neu.Visible = True
        bt_201_kpl.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_7_Ort()
        int_SelPara = 7
        bt_201_Neu.Visible = True
        bt_201_kpl.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_8_Tod()
        int_SelPara = 8
        Para_Tod_Load()
        bt_201_Neu.Visible = True
        bt_201_kpl.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Tab_9_Allg()
        int_SelPara = 9
        ' The document path shown on this tab is copied from str_Pfad_Pic by way of str_t1.
        str_t1 = str_Pfad_Pic
        tx_DokPfad.Text = str_t1
        bt_201_OK.Visible = True
        bt_201_Cancel.Visible = True
        Para_Zeigen()
    End Sub
    Private Sub Bt_201_OK_Click(sender As Object, e As EventArgs) Handles bt_201_OK.Click
        ' Dispatch depends on both tab and mode. For example, a click in the denomination grid
        ' gives int_SelPara 3 and int_Para_DB 2, so Para_Konf_DB_Update runs. Tabs 2 and 9 save
        ' whatever the mode, and tab 0 has no branch.
        If int_SelPara = 1 Then
            If int_Para_DB = 1 Then Para_Datum_DB_Insert()
            If int_Para_DB = 2 Then Para_Datum_DB_Update()
        End If
        If int_SelPara = 2 Then
            ' Start Auswahl Altersgrenzen
            Para_Altersgrenze_DB_Update()
        End If
        If int_SelPara = 3 Then
            'Start Auswahl konfessionen
            If int_Para_DB = 1 Then Para_Konf_DB_Insert()
            If int_Para_DB = 2 Then Para_Konf_DB_Update()
        End If
        If int_SelPara = 4 Then
            ' Start Auswahl Namen
            If int_Para_DB = 1 Then Para_Namen_Insert()
            If int_Para_DB = 2 Then Para_Namen_Update2()
        End If
        If int_SelPara = 5 Then
            ' Start Auswahl Vornamen
            If int_Para_DB = 1 Then Para_Vornamen_Insert()
            If int_Para_DB = 2 Then Para_Vornamen_Update2()
        End If
        If int_SelPara = 6 Then
            ' Start Auswahl Beruf
            If int_Para_DB = 1 Then Para_Beruf_Insert()
            If int_Para_DB = 2 Then Para_Beruf_Update2()
        End If
        If int_SelPara = 7 Then
            ' Start Auswahl ORTE
            If int_Para_DB = 1 Then Para_Orte_DB_Insert()
            If int_Para_DB = 2 Then Para_Orte_Update2()
        End If
        If int_SelPara = 8 Then
            ' Start Auswahl TOD
            If int_Para_DB = 1 Then Para_Tod_Insert()
            If int_Para_DB = 2 Then Para_Tod_Update2()
        End If
        If int_SelPara = 9 Then
            ' Start Auswahl DOKUMENTEN-PFAD
            Para_Pfad_DB_Update()
        End If

    End Sub
    Private Sub Bt_201_Cancel_Click(sender As Object, e As EventArgs) Handles bt_201_Cancel.Click
        Me.Text = "Parameterdaten"
        ' Moving back to tab 0 raises the tab change event when another tab was active. All menu
        ' buttons are then shown again before the form closes.
        int_SelPara = 0
        tb_Para.SelectTab(int_SelPara)
        MenueButtonSicht(True)
        bt_201_Neu.Visible = False
        bt_201_kpl.Visible = False
        tb_Para.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Handles clicks in the places grid and puts the form into update mode before the place
    ''' routine fills the entry fields.
    ''' </summary>
    Private Sub Bt_205_Aend_Click(sender As Object, e As EventArgs) Handles dgv_Ort.CellClick
        int_Para_DB = 2
        ButtonSicht(True)
        Para_Orte_Update()
    End Sub
    Private Sub Tb_Para_Beruf_Click(sender As Object, e As EventArgs) Handles tb_Para_Beruf.Click

    End Sub
    Private Sub Bt_201_Neu_Click(sender As Object, e As EventArgs) Handles bt_201_Neu.Click
        ' Start Auswahl Neuanlage
        int_Para_DB = 1
        ' Standardisierung der Oberfläche 
        ButtonSicht(True)
        ' Para_Neu takes 1 for the date table and 2 for denominations. The grid-click handlers
        ' call it too, after filling the fields, so the same entry view serves both new and
        ' existing rows.
        If int_SelPara = 1 Then Para_Neu(1)
        If int_SelPara = 3 Then Para_Neu(2)
        If int_SelPara = 4 Then Para_Namen_Neu()
        If int_SelPara = 5 Then Para_Vornamen_Neu()
        If int_SelPara = 6 Then Para_Beruf_Neu()
        If int_SelPara = 7 Then Para_Orte_Neu()
        If int_SelPara = 8 Then Para_Tod_Neu()
    End Sub
    Private Sub Bt_201_kpl_Click(sender As Object, e As EventArgs) Handles bt_201_kpl.Click


        ' The wait cursor covers the whole rebuild and is set back to the default only after the
        ' routine returns.
        Me.Cursor = Cursors.WaitCursor

        ' A rebuild counts as insert mode, so a following OK on the same tab takes the insert
        ' branch.
        int_Para_DB = 1
        If int_SelPara = 4 Then Para_Namen_Aufbau()
        If int_SelPara = 5 Then Para_Vornamen_Aufbau()
        If int_SelPara = 7 Then
            ' int_Merk_Orte1 is 1 only while Para_Orte_Aufbau runs and goes back to 0 afterwards.
            int_Merk_Orte1 = 1
            Para_Orte_Aufbau()
            int_Merk_Orte1 = 0
        End If
        If int_SelPara = 8 Then Para_Tod_Aufbau()

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub Dgv_201_Click(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Datum.CellClick
        int_Para_DB = 2
        ' The grid columns map as follows: 0 is the row ID stored in int_ID, 1 is the running
        ' number shown in the label, and 2 is the value placed in the first text box.
        int_ID = dgv_Datum.CurrentRow.Cells(0).Value
        lbl_201_Lfdnr1.Text = dgv_Datum.CurrentRow.Cells(1).Value
        tx_201_Z1.Text = dgv_Datum.CurrentRow.Cells(2).Value
        Para_Neu(1)
    End Sub
    Private Sub Dgv_203_Click(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Konf.CellClick
        int_Para_DB = 2
        int_ID = dgv_Konf.CurrentRow.Cells(0).Value
        lbl_201_Lfdnr1.Text = dgv_Konf.CurrentRow.Cells(1).Value
        tx_201_Z1.Text = dgv_Konf.CurrentRow.Cells(2).Value
        ' Denomination rows have a fourth column, which goes into the second text box.
        tx_201_Z2.Text = dgv_Konf.CurrentRow.Cells(3).Value
        Para_Neu(2)
    End Sub
    Private Sub Dgv_204_Click(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Name.CellClick
        int_Para_DB = 2
        ' These grids leave reading the clicked row to their own update routine, rather than
        ' copying cells here.
        ButtonSicht(True)
        Para_Namen_Update()
    End Sub
    Private Sub Dgv_206_Click(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Vorname.CellClick
        int_Para_DB = 2
        ButtonSicht(True)
        Para_Vornamen_Update()
    End Sub
    Private Sub Dgv_207_Click(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Tod.CellClick
        ButtonSicht(True)
        int_Para_DB = 2
        Para_Tod_Update()
    End Sub
    Private Sub Dgv_208_Click(sender As Object, e As DataGridViewCellEventArgs) Handles dgv_Beruf.CellClick
        ButtonSicht(True)
        int_Para_DB = 2
        Para_Beruf_Update()
    End Sub
    ''' <summary>
    ''' Toggles the entry group with its labels and the second and third text box, and the OK
    ''' button.
    ''' </summary>
    Private Sub ButtonSicht(b_Vis As Boolean)
        lbl_201_LfdNr.Visible = b_Vis
        lbl_201_Z1.Visible = b_Vis
        lbl_201_Z2.Visible = b_Vis
        lbl_201_Z3.Visible = b_Vis
        tx_201_Z2.Visible = b_Vis
        tx_201_Z3.Visible = b_Vis
        grp_Ort_Neu.Visible = b_Vis
        bt_201_OK.Visible = b_Vis
    End Sub
    Private Sub MenueButtonSicht(b_Menue As Boolean)
        ' Toggles all five menu buttons together. Load and tab changes pass False, while Cancel
        ' passes True just before closing.
        bt_201_Cancel.Visible = b_Menue
        bt_201_kpl.Visible = b_Menue
        bt_201_Neu.Visible = b_Menue
        bt_201_OK.Visible = b_Menue
        bt_201_Return.Visible = b_Menue
    End Sub
    Private Sub Para_Zeigen()
        ' Selects the tab named by int_SelPara. When called from the tab change handler, this is
        ' already the current tab.
        tb_Para.SelectTab(int_SelPara)
        tb_Para.Show()
    End Sub
    Private Sub Tx_DokPfad_TextChanged(sender As Object, e As EventArgs) Handles tx_DokPfad.TextChanged

    End Sub
    Private Sub Bt_201_Return_Click(sender As Object, e As EventArgs) Handles bt_201_Return.Click
        Me.Text = "Parameterdaten"
        int_SelPara = 0
        ' Return switches back to tab 0 like Cancel, but it keeps the form open and does not show
        ' the menu buttons again.
        tb_Para.SelectTab(int_SelPara)
        bt_201_Neu.Visible = False
        bt_201_kpl.Visible = False
        tb_Para.Show()
    End Sub
End Class
