' Reads and writes one student's disciplinary record through the shared ADODB connection `conn`
' and the shared recordsets `rs` and `rs0`, and measures PDF cell heights with iTextSharp.
' `ÖgrenciBilgiKaydet` moves the 21 grid values into OlayÖgrenciler. `ÖgrenciBilgiGüncelle` copies
' one of those values back to Ögrenciler. `ÖgrenciBilgiAl` loads a student's Ögrenciler row into
' shared variables. The print button gathers board member names before calling `YazKarar`.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class Frm07KararLise2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves column 1 of rows 0 through 20 of GridÖgrenciBilgileri as one OlayÖgrenciler row, keyed
    ''' by event code, student name and school year. It inserts a row when none matches and
    ''' otherwise overwrites the matched row with the same 21 values.
    ''' </summary>
    Sub ÖgrenciBilgiKaydet()
        Dim MySQL As String


        With GridÖgrenciBilgileri
            ' Row 0 must hold a value; an empty cell stops the save before anything touches the
            ' database.
            If .Rows(0).Cells(1).Value = "" Then
                ' Moving the current cell to row 0 puts the user on the field that must be filled
                ' in.
                .CurrentCell = .Rows(0).Cells(1)
                MsgBox("Karar no girilmelidir. İŞLEM İPTAL EDİLDİ...", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If

            ÖgrenciAdı = LBLögrenci.Text
            OlayKodu = TXTolaykodu.Text
            ' Row 1 is always replaced by the date picker's value, in the current culture's short
            ' date format, so the saved date comes from TxtKararTarihi and not from typed grid
            ' text.
            .Rows(1).Cells(1).Value = TxtKararTarihi.Value.ToShortDateString
            ' Single quotes in the event code and name are doubled so they stay inside the SQL
            ' literal; for example O'Neil becomes O''Neil.
            MySQL = "Select * from OlayÖgrenciler where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and adsoyad='" & Replace(ÖgrenciAdı, "'", "''") & "' and ögretimyılı='" & ÖgretimYılı & "'"

            rs = New ADODB.Recordset
            ' A dynamic cursor with optimistic locking lets the same recordset accept AddNew and
            ' in-place field writes followed by Update.
            rs.Open(MySQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF are both true only when the query returned no rows, which is the insert
            ' case.
            If (rs.EOF And rs.BOF) Then
                rs.AddNew()
                ' Appending "" turns a Nothing cell value into an empty string, so every field
                ' gets text rather than Null.
                rs.Fields("kararno").Value = .Rows(0).Cells(1).Value & ""
                rs.Fields("karartarihi").Value = .Rows(1).Cells(1).Value & ""
                rs.Fields("cezayeri").Value = .Rows(2).Cells(1).Value & ""
                rs.Fields("cezatarihi").Value = .Rows(3).Cells(1).Value & ""
                rs.Fields("cezacesidi").Value = .Rows(4).Cells(1).Value & ""
                rs.Fields("cezanedeni").Value = .Rows(5).Cells(1).Value & ""
                rs.Fields("olayözet").Value = .Rows(6).Cells(1).Value & ""
                rs.Fields("tanıkifadesi").Value = .Rows(7).Cells(1).Value & ""
                rs.Fields("deliller").Value = .Rows(8).Cells(1).Value & ""
                rs.Fields("hafifletennedenlar").Value = .Rows(9).Cells(1).Value & ""
                rs.Fields("siddetlendirennedenler").Value = .Rows(10).Cells(1).Value & ""
                rs.Fields("kurulkanaati").Value = .Rows(11).Cells(1).Value & ""
                rs.Fields("yönmaddesi").Value = .Rows(12).Cells(1).Value & ""
                rs.Fields("yönceza").Value = .Rows(13).Cells(1).Value & ""
                rs.Fields("yönaçıklama").Value = .Rows(14).Cells(1).Value & ""
                rs.Fields("verilenceza").Value = .Rows(15).Cells(1).Value & ""
                rs.Fields("cezagünsayısı").Value = .Rows(16).Cells(1).Value & ""
                rs.Fields("cezauygulamatarihi").Value = .Rows(17).Cells(1).Value & ""
                rs.Fields("inddavranışpuanı").Value = .Rows(18).Cells(1).Value & ""
                rs.Fields("davranışpuanı").Value = .Rows(19).Cells(1).Value & ""
                rs.Fields("karar").Value = .Rows(20).Cells(1).Value & ""
                rs.Update()
            Else
                ' After Open the cursor sits on the first matching row, so only that row is
                ' overwritten even if several match.
                rs.Fields("kararno").Value = .Rows(0).Cells(1).Value & ""
                rs.Fields("karartarihi").Value = .Rows(1).Cells(1).Value & ""
                rs.Fields("cezayeri").Value = .Rows(2).Cells(1).Value & ""
                rs.Fields("cezatarihi").Value = .Rows(3).Cells(1).Value & ""
                rs.Fields("cezacesidi").Value = .Rows(4).Cells(1).Value & ""
                rs.Fields("cezanedeni").Value = .Rows(5).Cells(1).Value & ""
                rs.Fields("olayözet").Value = .Rows(6).Cells(1).Value & ""
                rs.Fields("tanıkifadesi").Value = .Rows(7).Cells(1).Value & ""
                rs.Fields("deliller").Value = .Rows(8).Cells(1).Value & ""
                rs.Fields("hafifletennedenlar").Value = .Rows(9).Cells(1).Value & ""
                rs.Fields("siddetlendirennedenler").Value = .Rows(10).Cells(1).Value & ""
                rs.Fields("kurulkanaati").Value = .Rows(11).Cells(1).Value & ""
                rs.Fields("yönmaddesi").Value = .Rows(12).Cells(1).Value & ""
                rs.Fields("yönceza").Value = .Rows(13).Cells(1).Value & ""
                rs.Fields("yönaçıklama").Value = .Rows(14).Cells(1).Value & ""
                rs.Fields("verilenceza").Value = .Rows(15).Cells(1).Value & ""
                rs.Fields("cezagünsayısı").Value = .Rows(16).Cells(1).Value & ""
                rs.Fields("cezauygulamatarihi").Value = .Rows(17).Cells(1).Value & ""
                rs.Fields("inddavranışpuanı").Value = .Rows(18).Cells(1).Value & ""
                rs.Fields("davranışpuanı").Value = .Rows(19).Cells(1).Value & ""
                rs.Fields("karar").Value = .Rows(20).Cells(1).Value & ""
                rs.Update()
            End If
            ' The recordset is closed and released before the confirmation message, so no cursor
            ' stays open on the table.
            rs.Close()
            rs = Nothing

            MsgBox("Kayıt tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
        End With



    End Sub


    ''' <summary>
    ''' Writes the value in row 19 of the grid to the Ögrenciler row for the given name and school
    ''' year. Opening a recordset with an UPDATE statement executes it, and no rows come back.
    ''' </summary>
    Sub ÖgrenciBilgiGüncelle(ByVal xAdSoyad As String)
        Dim MySQL As String

        ' Appending "" to the cell value handles a Nothing cell, and doubling quotes keeps values
        ' with apostrophes intact.
        MySQL = "update Ögrenciler set davranışpuanı='" & Replace(GridÖgrenciBilgileri.Rows(19).Cells(1).Value & "", "'", "''") & "" & "' where adsoyad='" & Replace(xAdSoyad, "'", "''") & "' and ögretimyılı='" & ÖgretimYılı & "'"


        rs0 = New ADODB.Recordset
        rs0.Open(MySQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

    End Sub

    ''' <summary>
    ''' When DemoBoolean is False, the button shows Frm17Hakkinda and prints nothing. Otherwise it
    ''' opens Frm07Yazdir and, on OK only, copies the chairman and four member names into shared
    ''' fields, which YazKarar reads.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click

        If DemoBoolean = False Then
            Dim FrmHakkinda As New Frm17Hakkinda
            FrmHakkinda.ShowDialog()
            FrmHakkinda.Dispose()
        Else
            Dim FrmOgrenciYazdir As New Frm07Yazdir
            Dim DiaRes As DialogResult = FrmOgrenciYazdir.ShowDialog
            If DiaRes = DialogResult.OK Then
                KurulBaşkanı = FrmOgrenciYazdir.yBaskan
                Üye1 = FrmOgrenciYazdir.yÜye1
                Üye2 = FrmOgrenciYazdir.yÜye2
                Üye3 = FrmOgrenciYazdir.yÜye3
                Üye4 = FrmOgrenciYazdir.yÜye4
                ' YazKarar runs only after all five names are assigned, so it sees the values just
                ' chosen.
                Call YazKarar()
            End If
            ' The dialog is disposed only after its properties have been read.
            FrmOgrenciYazdir.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Loads the matching Ögrenciler row into shared variables. If several rows match, each pass
    ''' overwrites the variables, so the last row wins. With no match, the variables keep whatever
    ''' values they held before.
    ''' </summary>
    Sub ÖgrenciBilgiAl(ByVal xAdSoyad As String)
        Dim MySQL As String


        MySQL = "Select * from Ögrenciler where adsoyad='" & Replace(xAdSoyad, "'", "''") & "' and ögretimyılı='" & ÖgretimYılı & "'"

        rs0 = New ADODB.Recordset
        rs0.Open(MySQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If (rs0.EOF And rs0.BOF) Then
        Else

            ' Positions the cursor at the first row before the loop walks forward with MoveNext.
            rs0.MoveFirst()

            Do While Not rs0.EOF
                adsoyad = rs0.Fields("adsoyad").Value & ""
                tcno = rs0.Fields("tcno").Value & ""
                okulno = rs0.Fields("okulno").Value & ""
                sınıf = rs0.Fields("sınıf").Value & ""
                dogumtarihi = rs0.Fields("dogumtarihi").Value & ""
                dogumyeri = rs0.Fields("dogumyeri").Value & ""
                veliadı = rs0.Fields("veliadı").Value & ""
                velitelno = rs0.Fields("velitelno").Value & ""
                veliadres = rs0.Fields("veliadres").Value & ""
                gündüzlü = rs0.Fields("gündüzlü").Value & ""
                basaridurumu = rs0.Fields("basaridurumu").Value & ""
                saglıkdurumu = rs0.Fields("saglıkdurumu").Value & ""
                ekonomikdurum = rs0.Fields("ekonomikdurum").Value & ""
                nerdekalıyor = rs0.Fields("nerdekalıyor").Value & ""
                annebabasag = rs0.Fields("annebabasag").Value & ""
                annebabaöz = rs0.Fields("annebabaöz").Value & ""
                nerdeokuyor = rs0.Fields("nerdeokuyor").Value & ""
                büyüdügücevre = rs0.Fields("büyüdügücevre").Value & ""
                cezaaldımı = rs0.Fields("cezaaldımı").Value & ""
                davranışpuanı = rs0.Fields("davranışpuanı").Value & ""
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing

    End Sub

    ''' <summary>
    ''' Measures the rendered height of a cell at a given width. The cell is placed in a one-column
    ''' table locked to that width, and CompleteRow closes the row. TotalHeight then equals the
    ''' cell's height, and a narrower width that wraps more lines gives a larger result.
    ''' </summary>
    Public Function PDFHücreYüksekligi(ByVal xCell As PdfPCell, ByVal xColWidth As Single) As Single
        Dim NewTable As PdfPTable = New PdfPTable(1)
        NewTable.TotalWidth = xColWidth
        NewTable.LockedWidth = True
        NewTable.AddCell(xCell)
        NewTable.CompleteRow()
        Dim CellHeight As Single = NewTable.TotalHeight
        Return CellHeight
    End Function

End Class
