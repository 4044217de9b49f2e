''' <summary>
''' Steps a shared index through the ID list in Cls_00_Def and loads the record at the new position.
''' Each sub first derives int_Sel_TabY and calls Tab_Reiter_Change, then moves int_Zeig_Pers, sets
''' dbl_ID from lng_ID at that index and calls Person_Read_01.
''' </summary>
Public Class Cls_20_Blaettern
    Public Shared Sub Blaettern_First() ' FIRST
        ' Negated TabX plus one, so TabX 2 gives -3.
        Cls_00_Def.int_Sel_TabY = (Cls_00_Def.int_Sel_TabX + 1) * (-1)
        Cls_04_Util.Tab_Reiter_Change()
        Cls_00_Def.int_Zeig_Pers = 0
        Cls_00_Def.dbl_ID = Cls_00_Def.lng_ID(CInt(Cls_00_Def.int_Zeig_Pers))
        ' A pending int_Akt_ID replaces the first entry's ID and is reset to 0, so it is used
        ' once.
        If Cls_00_Def.int_Akt_ID > 0 Then
            Cls_00_Def.dbl_ID = Cls_00_Def.int_Akt_ID
            My.Forms.GalvaTor.tx_00_ID.Text = Cls_00_Def.dbl_ID.ToString
            Cls_00_Def.int_Akt_ID = 0
        End If
        Cls_02_DB_Person_Read.Person_Read_01()
    End Sub
    Public Shared Sub Blaettern_Before() ' BEFORE 
        Cls_00_Def.int_Sel_TabY = (Cls_00_Def.int_Sel_TabX + 1) * (-1)
        Cls_04_Util.Tab_Reiter_Change()
        ' At index 0 the index stays put rather than reaching -1.
        If Cls_00_Def.int_Zeig_Pers > 0 Then
            Cls_00_Def.int_Zeig_Pers -= 1
        End If
        Cls_00_Def.dbl_ID = Cls_00_Def.lng_ID(CInt(Cls_00_Def.int_Zeig_Pers))
        Cls_02_DB_Person_Read.Person_Read_01()
    End Sub
    Public Shared Sub Blaettern_Next() ' NEXT
        Cls_00_Def.int_Sel_TabY = (Cls_00_Def.int_Sel_TabX + 1) * (-1)
        Cls_04_Util.Tab_Reiter_Change()
        ' Stops at dbl_Max - 1; with dbl_Max 5 the index stays at 4.
        If Cls_00_Def.int_Zeig_Pers < Cls_00_Def.dbl_Max - 1 Then
            Cls_00_Def.int_Zeig_Pers += 1
        End If
        Cls_00_Def.dbl_ID = Cls_00_Def.lng_ID(CInt(Cls_00_Def.int_Zeig_Pers))
        Cls_02_DB_Person_Read.Person_Read_01()
    End Sub
    Public Shared Sub Blaettern_Last() ' LAST
        Cls_00_Def.int_Sel_TabY = (Cls_00_Def.int_Sel_TabX + 1) * (-1)
        Cls_04_Util.Tab_Reiter_Change()
        ' With dbl_Max 5 this jumps to index 4.
        Cls_00_Def.int_Zeig_Pers = Cls_00_Def.dbl_Max - 1
        Cls_00_Def.dbl_ID = Cls_00_Def.lng_ID(CInt(Cls_00_Def.int_Zeig_Pers))
        Cls_02_DB_Person_Read.Person_Read_01()
    End Sub
End Class
