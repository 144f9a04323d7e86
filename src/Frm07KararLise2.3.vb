' Composes disciplinary board decision text and fills the form's grids with incident and student
' data. Choosing an incident in ComboOlaylar splits its code and name and resets the form. It then
' calls OlayBilgiYükle, which reads the incident and swaps in alternate board members, and
' OlayÖgrenciYükle, which lists the accused students. All queries share the connection conn and
' the recordsets rs and rs1. ResimYoluAl needs rs1 because it runs while OlayÖgrenciYükle is still
' reading through rs. KurulKararı reads fixed rows of column 1 of GridÖgrenciBilgileri and writes
' the decision into row 20.
Partial Public Class Frm07KararLise2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each input comes from a fixed row of column 1: row 11 is the verdict, rows 12 and 14 the
    ''' regulation article and clause, row 13 the penalty the act calls for, row 15 the penalty
    ''' given, rows 9 and 10 the reasons considered, and rows 16 and 17 a text placed before the
    ''' penalty and the dates.
    ''' </summary>
    Sub KurulKararı()
        With GridÖgrenciBilgileri
            Dim xSonuç As String
            ' This acquittal text is the default, and it stays unless row 11 holds exactly the
            ' guilty wording.
            xSonuç = TurkceYap(KurulAdı) & " KURULUMUZCA YAPILAN İNCELEME, ARAŞTIRMA VE SORUŞTURMA NETİCESİNDE SUÇSUZ OLDUĞUNA KANAAT GETİRİLMİŞ, HERHANGİ BİR CEZAİ İŞLEM UYGULANMAMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
            If .Rows(11).Cells(1).Value = "SUÇLU OLDUĞU YÖNÜNDE" Then
                ' A verbal warning or community service takes a fixed one-sentence text that cites
                ' the reasons in rows 9 and 10, and it gets no numbered items or dates.
                If .Rows(15).Cells(1).Value = "SÖZLÜ OLARAK UYARMA" Then
                    xSonuç = "MEB ORTAÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & .Rows(12).Cells(1).Value & " (" & .Rows(14).Cells(1).Value & ") BENDİNE GÖRE " & .Rows(13).Cells(1).Value & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & .Rows(9).Cells(1).Value & " " & .Rows(10).Cells(1).Value & " NEDENLERİ DİKKATE ALINARAK SÖZLÜ OLARAK UYARILMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                ElseIf .Rows(15).Cells(1).Value = "TOPLUM HİZMETİ" Then
                    xSonuç = "MEB ORTAÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & .Rows(12).Cells(1).Value & " (" & .Rows(14).Cells(1).Value & ") BENDİNE GÖRE " & .Rows(13).Cells(1).Value & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & .Rows(9).Cells(1).Value & " " & .Rows(10).Cells(1).Value & " NEDENLERİ DİKKATE ALINARAK BİR TOPLUM HİZMETİ VERİLMESİNE OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                Else
                    ' When the penalty given matches the one the act calls for, the "ANCAK ...
                    ' NEDENLERİ" clause is left out. When they differ, the text says a lighter
                    ' penalty was chosen after weighing rows 9 and 10.
                    If .Rows(13).Cells(1).Value = .Rows(15).Cells(1).Value Then
                        xSonuç = "1. MEB ORTAÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & .Rows(12).Cells(1).Value & " (" & .Rows(14).Cells(1).Value & ") BENDİNE GÖRE " & .Rows(13).Cells(1).Value & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & .Rows(16).Cells(1).Value & " " & .Rows(15).Cells(1).Value & " CEZASI VERİLMESİNE,"
                        ' The numbered date item comes from row 17, but it is added only when row
                        ' 16 is not empty.
                        If .Rows(16).Cells(1).Value <> "" Then xSonuç = xSonuç & vbCrLf & "2. CEZANIN " & .Rows(17).Cells(1).Value & " TARİHİNDE/TARİHLERİNDE UYGULANMASINA"
                    Else
                        xSonuç = "1. MEB ORTAÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & .Rows(12).Cells(1).Value & " (" & .Rows(14).Cells(1).Value & ") BENDİNE GÖRE " & .Rows(13).Cells(1).Value & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & .Rows(9).Cells(1).Value & " " & .Rows(10).Cells(1).Value & " NEDENLERİ DİKKATE ALINARAK " & .Rows(16).Cells(1).Value & " " & .Rows(15).Cells(1).Value & " CEZASI VERİLMESİNE,"
                        If .Rows(16).Cells(1).Value <> "" Then xSonuç = xSonuç & vbCrLf & "2. CEZANIN " & .Rows(17).Cells(1).Value & " TARİHİNDE/TARİHLERİNDE UYGULANMASINA,"
                    End If
                    ' Both penalty branches end with the same unanimity line on its own line.
                    xSonuç = xSonuç & vbCrLf & "OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                End If
            End If
            ' Row 20 is overwritten on every call, even when the default text is used.
            .Rows(20).Cells(1).Value = xSonuç
        End With
    End Sub
    ''' <summary>
    ''' CellPainting fires on each cell repaint, so BtnKararNoTarihDüzenle runs many times per
    ''' redraw.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenciBilgileri.CellPainting
        BtnKararNoTarihDüzenle()
    End Sub
    Private Sub ComboOlaylar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        ' The text is split as a 7-character code, one separator, then the name. For example,
        ' "AB12345 Kavga" gives the code "AB12345" and, via Mid(text, 9, 13-8), the name "Kavga".
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)
        TXTolaykodu.Text = OlayKodu
        TxtKararTarihi.Value = Now
        GridÖgrenciBilgiTemizle()
        GridÖgrenciler.Rows.Clear()
        ' Editing, saving, printing and decision-number controls are disabled before the data for
        ' the new incident is loaded.
        GridÖgrenciBilgileri.Enabled = False
        TxtKararTarihi.Enabled = False
        BtnKaydet.Enabled = False
        BtnYazdir.Enabled = False
        BtnKararNoAl.Enabled = False
        ' The incident is read first so that member substitutions are done before the students and
        ' their details load.
        OlayBilgiYükle()
        OlayÖgrenciYükle(OlayKodu)
    End Sub
    Sub OlayBilgiYükle()
        ' Returns early and leaves the incident fields and board members unchanged if the info
        ' grid has fewer than two columns or rows.
        If GridÖgrenciBilgileri.ColumnCount < 2 Then Exit Sub
        If GridÖgrenciBilgileri.Rows.Count() < 2 Then Exit Sub

        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)

        Dim Sorgu As String
        ' Single quotes are doubled so the values stay valid SQL string literals.
        Sorgu = "Select * from olaylar where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means no rows matched.
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            ' If several rows match, each pass overwrites the incident fields, so the last row's
            ' values remain.
            Do While rs.EOF = False
                OlayYer = rs.Fields("yer").Value & ""
                OlayTarih = rs.Fields("tarih").Value & " - " & rs.Fields("saat").Value & ""
                OlayÖzet = rs.Fields("özet").Value & ""
                OlayKisi = rs.Fields("kişi").Value & " nın " & rs.Fields("tarihsayı").Value & " tarih ve sayılı dilekçesi"
                ' Any board member whose trimmed name equals the petitioner's is replaced with the
                ' matching alternate's name and title. The shared values are changed, so the swap
                ' lasts after this method returns.
                If Trim(DilekçeyiVeren) = Trim(KurulBaşkanı) Then
                    KurulBaşkanı = YedekKurulBaşkanı
                    KurulBaşkanıünvan = YedekKurulBaşkanıünvan
                End If
                If Trim(DilekçeyiVeren) = Trim(Üye1) Then
                    Üye1 = YedekÜye1
                    Üye1ünvan = YedekÜye1ünvan
                End If
                If Trim(DilekçeyiVeren) = Trim(Üye2) Then
                    Üye2 = YedekÜye2
                    Üye2ünvan = YedekÜye2ünvan
                End If
                If Trim(DilekçeyiVeren) = Trim(Üye3) Then
                    Üye3 = YedekÜye3
                    Üye3ünvan = YedekÜye3ünvan
                End If
                If Trim(DilekçeyiVeren) = Trim(Üye4) Then
                    Üye4 = YedekÜye4
                    Üye4ünvan = YedekÜye4ünvan
                End If
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub
    Sub OlayÖgrenciYükle(ByVal xOlayKodu As String)
        BtnKaydet.Enabled = False
        BtnKararNoAl.Enabled = False
        OlayKodu = TXTolaykodu.Text
        With GridÖgrenciler
            .Rows.Clear()
            Dim Sorgu, Durum As String
            Durum = "SUÇLANAN ÖĞRENCİ"
            ' Only students with the accused status for this incident and school year are loaded.
            Sorgu = "Select * from OlayÖgrenciler where olaykodu='" & Replace(xOlayKodu, "'", "''") & "' and durumu='" & Durum & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                Dim i As Integer
                Do While rs.EOF = False
                    ' i is the 1-based number of the row being added. Column 0 gets it on
                    ' creation, then columns 1 and 2 get the name and photo path.
                    i = .Rows.Count + 1
                    Dim row As String() = New String() {i.ToString}
                    .Rows.Add(row)
                    .Rows.Item(i - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    .Rows.Item(i - 1).Cells(2).Value = ResimYoluAl(rs.Fields("adsoyad").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' After sorting by name, column 0 is renumbered so the numbers follow the displayed
            ' order.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
            GridÖgrenciBilgiTemizle()
            ' The first student is selected automatically and their details are loaded into the
            ' info grid.
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(0).Cells(1)
                ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
                ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString
                ÖgrenciBilgiYükleGrid(TXTolaykodu.Text, ÖgrenciAdı, ResimYolu)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Returns the photo path for a student name in the current school year, or "" if none is
    ''' found. If the name appears more than once, the last row's path is returned.
    ''' </summary>
    Public Function ResimYoluAl(ByVal xÖgrAd As String) As String
        ResimYoluAl = ""
        Dim Sorgu As String
        Sorgu = "Select * from Ögrenciler where adsoyad='" & Replace(xÖgrAd, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While rs1.EOF = False
                ResimYoluAl = rs1.Fields("resimyolu").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
    End Function
End Class
