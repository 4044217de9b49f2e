Imports System.Drawing.Drawing2D

Public Class Cls_40_Print_Vorfahren

    Private WithEvents PrintDoc As New Drawing.Printing.PrintDocument


    Public Shared Sub Vorfahren()
        ' Initialisieren der Variablen und Aufruf Druckliste (NM_Print)
        int_Merk_Liste = 1
        NM_Print.Show()
    End Sub


    Public Shared Sub Read_Start_Person_Vorfahren()
        ' Initialisieren der Variablen und Aufruf Vorfahren_Tab_Insert und _
        '                                         Vorfahren_Tab_Read  und _
        '                                         Vorfahren_Tab92

        Dim xx As Integer

        ' Berechnung Record Anzahl in der Tabelle 
        xx = Cls_02_DB.GetNumberOfRecords(con, "t01_Person")

        Gen_NF_High = xx - 1
        ReDim Gen_ID(xx)
        ReDim Gen_Kekule(xx)
        ReDim Gen_Mutter(xx)
        ReDim Gen_Stufe(xx)
        ReDim Gen_Vater(xx)

        ' Defaults in den Array Veriable
        'For sortierung und Read vorgang
        For jj As Integer = 0 To xx
            Gen_ID(jj) = 0
            Gen_Kekule(jj) = 0
            Gen_Mutter(jj) = 0
            Gen_Vater(jj) = 0
            Gen_Stufe(jj) = 0
        Next

        Gen_Tab_Ins = 0
        Gen_Tab_Read = 0
        Gen_Kek = 1
        Gen_Stuf = 0
        dbl_ID = NM_Print.tx_P_ID.Text

        ' Loads the proband's parents first, so the first insert can store them.
        Person_Read_t01_Basis()
        NM_Print.lbl_P_Name.Text = p_str_Name & ", " & p_str_Vorname

        Vorfahren_Tab_Insert()
        Vorfahren_Tab_Read()
        Vorfahren_Tab92()
        ' Back to the person shown in the main window, so a later save goes to it.
        dbl_ID = lng_ID(int_Zeig_Pers)
        Person_Read_t01_Basis()

    End Sub


    Public Shared Sub Vorfahren_Tab_Insert()
        ' Aufruf der Variablen in den Tabelle 
        ' An ancestor reached on two lines takes two entries, so the entries can outgrow the persons.
        If Gen_Tab_Ins > UBound(Gen_ID) Then ReDim Preserve Gen_ID(Gen_Tab_Ins), Gen_Kekule(Gen_Tab_Ins), Gen_Vater(Gen_Tab_Ins), Gen_Mutter(Gen_Tab_Ins), Gen_Stufe(Gen_Tab_Ins)
        Gen_ID(Gen_Tab_Ins) = dbl_ID
        Gen_Kekule(Gen_Tab_Ins) = Gen_Kek
        Gen_Vater(Gen_Tab_Ins) = p_int_Vater
        Gen_Mutter(Gen_Tab_Ins) = p_int_Mutter
        Gen_Stufe(Gen_Tab_Ins) = Gen_Stuf
    End Sub


    Public Shared Sub Vorfahren_Tab_Read()
        ' Tabellen Sortierung durch Tabellen einlesen der VATER oder MJTTER
        Do
            If Gen_Vater(Gen_Tab_Read) > 0 Then
                dbl_ID = Gen_Vater(Gen_Tab_Read)
                ' Reading the father loads his own parents into p_int_Vater and p_int_Mutter,
                ' which the insert then stores for later rounds.
                Person_Read_t01_Basis()
                Gen_Tab_Ins = Gen_Tab_Ins + 1
                ' Ancestor numbers: the father gets twice the child's number and the mother twice
                ' plus one. Proband 1, father 2, mother 3, father's mother 5.
                Gen_Kek = Gen_Kekule(Gen_Tab_Read) * 2
                Gen_Stuf = Gen_Stufe(Gen_Tab_Read) + 1
                Vorfahren_Tab_Insert()
            End If

            If Gen_Mutter(Gen_Tab_Read) > 0 Then
                dbl_ID = Gen_Mutter(Gen_Tab_Read)
                Person_Read_t01_Basis()
                Gen_Tab_Ins = Gen_Tab_Ins + 1
                Gen_Kek = Gen_Kekule(Gen_Tab_Read) * 2 + 1
                Gen_Stuf = Gen_Stufe(Gen_Tab_Read) + 1
                Vorfahren_Tab_Insert()
            End If

            ' The table works as a queue read in insert order, so generations come out in
            ' sequence. The loop ends once reading has caught up with the last inserted entry.
            If Gen_Tab_Ins <= Gen_Tab_Read Then Exit Do
            Gen_Tab_Read = Gen_Tab_Read + 1
        Loop

    End Sub


    Public Shared Sub Vorfahren_Tab92()
        ' Ausgabetabelle mit Daten füllen und Control= 0
        Dim xx As Integer : Dim yy As Double : yy = 0

        dbl_ID = Gen_ID(yy)
        Person_Read_t01_Basis()
        NM_Print.ClearGenZeilen(Gen_Tab_Ins)
        For xx = 0 To Gen_Tab_Ins
            dbl_ID = Gen_ID(xx)
            Person_Read_t01_Basis()
            Gen_Zeil1(xx) = Gen_Stufe(xx).ToString("##0") & " "
            VGradV(Gen_Stufe(xx))
            Gen_Zeil2(xx) = Gen_Grad
            ' One dot per generation indents the name.
            If Not (Gen_Stufe(xx) <= 0) Then
                For zz As Integer = 1 To Gen_Stufe(xx)
                    Gen_Zeil3(xx) = Gen_Zeil3(xx) + "."
                Next
            End If
            Gen_Zeil3(xx) = Gen_Zeil3(xx) + p_str_Name
            If p_str_GebName <> p_str_Name Then
                Gen_Zeil3(xx) += ", geb. " & p_str_GebName
            End If
            Gen_Zeil3(xx) += ", " & p_str_Vorname

            Gen_Zeil4(xx) = dbl_ID.ToString("####0")
            Gen_Zeil5(xx) = Gen_Kekule(xx).ToString("####0")
            Gen_Zeil7(xx) = "*" & p_str_GDat_TT & "." & p_str_GDat_MM & "." & p_str_GDat_JJ
            Gen_Zeil8(xx) = "+" & p_str_SDat_TT & "." & p_str_SDat_MM & "." & p_str_SDat_JJ
        Next

        ' Seiten Anzahl berechnen: a page prints int_NF_Seit_Max + 1 rows, Gen_Zeilen is the last row index.
        int_Anz_Seit = Gen_Zeilen \ (int_NF_Seit_Max + 1) + 1
        int_Anz_Sub = 0
        Gen_Merk_Zeile = 0
    End Sub

    Public Shared Sub VGradV(int_V As Integer)
        ' Bestimmung Verwandschaftsgrad mit den Namen
        Gen_Grad = ""
        If int_V = 0 Then Gen_Grad = "Proband"
        If int_V = 1 Then Gen_Grad = "Eltern"
        If int_V = 2 Then Gen_Grad = "Großeltern"
        If int_V = 3 Then Gen_Grad = "Urgroßeltern"
        ' From generation 4 on, the count of "Ur" is shown as a number: 4 gives "Ur(2)großeltern".
        If int_V > 3 Then Gen_Grad = "Ur(" & (int_V - 2).ToString & ")großeltern"
    End Sub


End Class
