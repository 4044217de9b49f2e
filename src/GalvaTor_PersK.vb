' Form for entering a new person (name, birth name, first name, sex, birth date) and linking it to
' the person shown in the main window. On load it proposes an ID one above the highest stored
' person ID. OK validates the sex, inserts a task record and then the person, and uses
' int_Merk_STyp to add the new person as father, mother, godparent, spouse or witness. It then
' rereads the person and closes itself and the search form. The steps share module-level variables
' (dbl_Max_ID, dbl_ID, dbl_Pers_ID, dbl_Sel_ID, int_Merk_STyp, int_TZ_Typ), so their order
' matters.
Imports System.Windows.Forms

Public Class GalvaTor_PersK

    Private Sub GalvaTor_PersK_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Cls_90_Mask_301.Mask_Pos_301()
        Tab_Pos_PersK()
        'DB-Lesen: MAX-ID
        Call Cls_02_DB.DB_Tab_High("t01_ID", "t01_Person")
        ' The result is read from dbl_Max_ID, so a highest stored ID of 57 shows 58 as the
        ' proposed ID.
        dbl_Max_ID = dbl_Max_ID + 1
        tx_301_ID.Text = dbl_Max_ID.ToString
    End Sub
    Private Sub Bt_301_OK_Click(sender As Object, e As EventArgs) Handles bt_301_OK.Click
        ' Plausi_PersK sets int_Merk_Plausi to 1 on bad input, so nothing is written to the
        ' database.
        Plausi_PersK()
        If int_Merk_Plausi = 1 Then
            Exit Sub
        End If

        '==== Aufruf zum Ändern des Ansicht-Status 
        '(Aktivitäts-Status) für den absendenden Bildschirm 
        ' The task belongs to the person shown in the main window, as in the GenMaster import.
        dbl_Pers_ID = dbl_ID
        Cls_03_DB_Person_Update.Person_Aufgabe_Insert()
        ' The task insert has put the task ID into dbl_Max_ID; the person takes the ID shown here.
        dbl_Max_ID = Val(tx_301_ID.Text)
        Cls_03_DB_Person_Update.Person_T01_Aufgabe_Insert()

        ' Set after both inserts and before the relation branches.
        dbl_Sel_ID = dbl_Max_ID
        '==== Unterscheiden Vater oder Mutter oder TrZ
        If int_Merk_STyp = 2 Then
            '==== VATER
            Cls_03_DB_Person_Update.Person_Vater_Update()
        End If
        If int_Merk_STyp = 3 Then
            '==== MUTTER
            Cls_03_DB_Person_Update.Person_Mutter_Update()
        End If
        If int_Merk_STyp = 4 Then
            '==== PATEN
            Cls_03_DB_Person_Update.Person_Paten_Insert()
        End If
        If int_Merk_STyp = 5 Then
            '==== Ehe  
            '==== == neuer Ehe-Satz
            Cls_03_DB_Person_Update.Person_Ehe_Insert()
        End If
        If int_Merk_STyp = 6 Then
            '==== Trauzeugen  
            '==== == neuer TrauZ-Satz
            int_TZ_Typ = 8
            Cls_03_DB_Person_Update.Person_Trauzeugen_Insert()
        End If
        If int_Merk_STyp = 7 Then
            '==== Trauzeugen  
            '==== == neuer TrauZ-Satz
            int_TZ_Typ = 9
            Cls_03_DB_Person_Update.Person_Trauzeugen_Insert()
        End If

        ' DB-Lesen
        Call Cls_02_DB_Person_Read.Person_Read_01()
        Me.Close() 'Here You Close the currently opend
        ' The search form that led here is closed as well.
        GalvaTor_Search.Close()
    End Sub
    ''' <summary>
    ''' The tab order follows the auto-advance chain in the TextChanged handlers below.
    ''' </summary>
    Private Sub Tab_Pos_PersK()
        '  A.3. TAB-Reihenfolge Hautp-Fenster
        tx_301_Name.TabIndex = 0
        tx_301_GebName.TabIndex = 1
        tx_301_Vorname.TabIndex = 2
        tx_301_Geschl.TabIndex = 3
        tx_301_GDat_TT.TabIndex = 4
        tx_301_GDat_MM.TabIndex = 5
        tx_301_GDat_JJ.TabIndex = 6
    End Sub
    Private Sub Plausi_PersK()
        int_Merk_Plausi = 0

        ' Upper-casing lets m, f and u pass. An empty box fails the check.
        tx_301_Geschl.Text = tx_301_Geschl.Text.ToUpper
        If tx_301_Geschl.Text <> "M" And tx_301_Geschl.Text <> "F" And tx_301_Geschl.Text <> "U" Then
            int_Merk_Plausi = 1
            MsgBox("Geschlechtsangabe falsch - nur M, F, oder U erlaubt")
        Else

        End If
    End Sub

    Private Sub Bt_301_Cancel_Click(sender As Object, e As EventArgs) Handles bt_301_Cancel.Click
        Me.Close()
    End Sub

    Private Sub Tx_301_Name_TextChanged(sender As Object, e As EventArgs) Handles tx_301_Name.TextChanged
        ' Focus moves on only when the length is exactly 100, so pasted text of any other length
        ' does not advance.
        If Len(tx_301_Name.Text) = 100 Then
            tx_301_GebName.Focus()
        End If

    End Sub

    Private Sub Tx_301_GebName_TextChanged(sender As Object, e As EventArgs) Handles tx_301_GebName.TextChanged
        If Len(tx_301_GebName.Text) = 100 Then
            tx_301_Vorname.Focus()
        End If

    End Sub

    Private Sub Tx_301_Vorname_TextChanged(sender As Object, e As EventArgs) Handles tx_301_Vorname.TextChanged
        If Len(tx_301_Vorname.Text) = 100 Then
            tx_301_Geschl.Focus()
        End If

    End Sub

    Private Sub Tx_301_Geschl_TextChanged(sender As Object, e As EventArgs) Handles tx_301_Geschl.TextChanged
        ' A single character completes the sex field, so focus jumps to the day field.
        If Len(tx_301_Geschl.Text) = 1 Then
            tx_301_GDat_TT.Focus()
        End If

    End Sub

    Private Sub Tx_301_GDat_TT_TextChanged(sender As Object, e As EventArgs) Handles tx_301_GDat_TT.TextChanged
        If Len(tx_301_GDat_TT.Text) = 2 Then
            tx_301_GDat_MM.Focus()
        End If

    End Sub

    Private Sub Tx_301_GDat_MM_TextChanged(sender As Object, e As EventArgs) Handles tx_301_GDat_MM.TextChanged
        If Len(tx_301_GDat_MM.Text) = 2 Then
            tx_301_GDat_JJ.Focus()
        End If

    End Sub

    Private Sub Tx_301_GDat_JJ_TextChanged(sender As Object, e As EventArgs) Handles tx_301_GDat_JJ.TextChanged
        If Len(tx_301_GDat_JJ.Text) = 4 Then
            ' A four-digit year sends focus back to Name, which closes the input loop.
            tx_301_Name.Focus()
        End If

    End Sub

End Class
