Imports System.Drawing
Imports NPOI.SS.UserModel

' Frm02Excel: workbooks made here with NPOI (.xls and .xlsx) are chosen in the form's file dialog,
' read into its grid and transferred into Ögrenciler through its own buttons.
Public Class ExcelTests
    ' number, TC, name, father, mother, gender, birth date
    Private ReadOnly Öğrenciler As String()() = {
        New String() {"101", "11111111110", "ALİ YILMAZ", "HASAN", "AYŞE", "ERKEK", "01.02.2009"},
        New String() {"102", "22222222220", "ZEYNEP ŞAHİN", "MEHMET", "FATMA", "KIZ", "03.04.2009"}}

    <SetUp>
    Public Sub Hazırla()
        ' Each test begins with a fresh database; Ortaokul_KartlarıResimleriyleAktarır makes
        ' another one for ORTAOKUL.
        YeniVeritabanı()
    End Sub

    ''' <summary>
    ''' Row and column are 1-based, as in Excel, and are moved to NPOI's 0-based indexes. An
    ''' existing row is reused rather than created again.
    ''' </summary>
    Private Sub Yaz(sayfa As ISheet, satır As Integer, sütun As Integer, değer As String)
        Dim r As IRow = If(sayfa.GetRow(satır - 1), sayfa.CreateRow(satır - 1))
        ' Numeric text shorter than 6 characters becomes a number cell: "101" is written as 101,
        ' while the 11-digit TC number and texts such as "10-A" stay strings.
        If IsNumeric(değer) AndAlso değer.Length < 6 Then r.CreateCell(sütun - 1).SetCellValue(CDbl(değer)) Else r.CreateCell(sütun - 1).SetCellValue(değer)
    End Sub

    ' A one-colour PNG photo anchored with its top-left corner in the cell (satır, sütun).
    Private Sub Resim(sayfa As ISheet, satır As Integer, sütun As Integer, renk As Color)
        ' A 30 by 40 bitmap filled with one colour, so any pixel read back, such as (5,5) in
        ' Kayıtlar, gives that colour.
        Dim bmp As New Bitmap(30, 40)
        Using g As Graphics = Graphics.FromImage(bmp) : g.Clear(renk) : End Using
        Dim akış As New MemoryStream
        bmp.Save(akış, Imaging.ImageFormat.Png)
        ' The sheet's existing drawing is reused for a second photo. The anchor spans the 0-based
        ' cells from (sütun-1, satır-1) to (sütun+1, satır+4): Resim(eokul, 7, 2) covers column
        ' indexes 1 to 3 and row indexes 6 to 11.
        Dim çizim As IDrawing = If(sayfa.DrawingPatriarch, sayfa.CreateDrawingPatriarch())
        çizim.CreatePicture(çizim.CreateAnchor(0, 0, 0, 0, sütun - 1, satır - 1, sütun + 1, satır + 4), sayfa.Workbook.AddPicture(akış.ToArray(), PictureType.PNG))
    End Sub

    ' Sheets: "e-Mesem" (a row a student from row 3), "e-Okul" (A2 names the class; a 21-row card a
    ' student, photo at B(card+6), fields down column H) and "Ortaokul" (photo at B(2+9k), fields on
    ' the seven rows from it in column H; A2 names the class too).
    Private Function Kitap(uzantı As String) As String
        ' HSSF writes .xls and XSSF writes .xlsx; the CType gives both branches of If the
        ' IWorkbook type.
        Dim kt As IWorkbook = If(uzantı = "xls", CType(New NPOI.HSSF.UserModel.HSSFWorkbook, IWorkbook), New NPOI.XSSF.UserModel.XSSFWorkbook)
        Dim emesem As ISheet = kt.CreateSheet("e-Mesem"), eokul As ISheet = kt.CreateSheet("e-Okul"), orta As ISheet = kt.CreateSheet("Ortaokul")
        Yaz(emesem, 1, 1, "ÖĞRENCİ LİSTESİ")
        Yaz(eokul, 2, 1, "Deneme Lisesi 10. Sınıf / A Şubesi Öğrenci Listesi")
        Yaz(orta, 2, 1, "6. Sınıf / B Şubesi")
        For i As Integer = 0 To 1
            Dim ö As String() = Öğrenciler(i)
            For Each x In {New With {.s = 2, .d = i + 1}, New With {.s = 3, .d = ö(0)}, New With {.s = 4, .d = ö(1)}, New With {.s = 5, .d = ö(2)}, New With {.s = 6, .d = ö(3)}, New With {.s = 8, .d = ö(5)}, New With {.s = 9, .d = "10-A"}, New With {.s = 10, .d = ö(4)}}
                Yaz(emesem, 3 + i, x.s, x.d)
            Next
            ' e-Okul cards start at row 21i+1. For Zeynep (i=1) the card starts at row 22, with
            ' the photo at B28 and the name at H28. The class appears only in A2, not on each
            ' card.
            Resim(eokul, 21 * i + 7, 2, If(i = 0, Color.Red, Color.Blue))
            ' Offsets from the card's first row in column H: name +6, number +8, gender +13,
            ' father +15, mother +18, TC +20, birth date +23.
            For Each x In {New With {.r = 6, .d = ö(2)}, New With {.r = 8, .d = ö(0)}, New With {.r = 13, .d = ö(5)}, New With {.r = 15, .d = ö(3)}, New With {.r = 18, .d = ö(4)}, New With {.r = 20, .d = ö(1)}, New With {.r = 23, .d = ö(6)}}
                Yaz(eokul, 21 * i + 1 + x.r, 8, x.d)
            Next
            ' Ortaokul cards are nine rows apart. The photo and name are on row 2+9i, followed by
            ' class 6-B, gender, father, mother, TC and birth date, with no school number.
            Resim(orta, 2 + 9 * i, 2, If(i = 0, Color.Red, Color.Blue))
            For Each x In {New With {.r = 0, .d = ö(2)}, New With {.r = 1, .d = "6-B"}, New With {.r = 2, .d = ö(5)}, New With {.r = 3, .d = ö(3)}, New With {.r = 4, .d = ö(4)}, New With {.r = 5, .d = ö(1)}, New With {.r = 6, .d = ö(6)}}
                Yaz(orta, 2 + 9 * i + x.r, 8, x.d)
            Next
        Next
        Dim dosya As String = Path.Combine(Application.StartupPath, "öğrenciler." & uzantı)
        ' File.Create overwrites, so a second Kitap call in a test replaces the first workbook.
        Using f As FileStream = File.Create(dosya) : kt.Write(f) : End Using
        Return dosya
    End Function

    ' Opens the form on its Excel tab and chooses the file in its file dialog.
    Private Function Aç(dosya As String) As Frm02Excel
        Dim frm As New Frm02Excel
        frm.Show()
        frm.TabControl1.SelectedTab = frm.TabPage8
        ' This handler looks only at the dialog's top-level controls and matches the button text
        ' Open exactly.
        Runner.OnDialog = Sub(f)
                              f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = dosya
                              f.Controls.OfType(Of Button).First(Function(b) b.Text = "Open").PerformClick()
                          End Sub
        frm.BtnExcelDosyaAc.PerformClick()
        Return frm
    End Function

    ' Chooses the workbook, its sheet and the named radio buttons, then reads the sheet into the grid.
    Private Function Oku(dosya As String, sayfa As String, ParamArray seçimler As String()) As Frm02Excel
        Dim frm As Frm02Excel = Aç(dosya)
        ' The sheet names are listed in the order the workbook created them.
        Assert.AreEqual({"e-Mesem", "e-Okul", "Ortaokul"}, frm.ListBox1.Items.Cast(Of String).ToArray())
        frm.ListBox1.SelectedItem = sayfa
        For Each ad As String In seçimler
            ' Each name is found anywhere in the form's control tree, not only among its direct
            ' children.
            CType(frm.Controls.Find(ad, True)(0), RadioButton).Checked = True
        Next
        frm.CBoxBekleme.Text = "0,2"
        frm.BtnGöster2.PerformClick()
        Return frm
    End Function

    ' Ögrenciler as "okulno|tcno|sınıf|adsoyad|babaadı|anneadı|cinsiyet|dogumtarihi", by name, and
    ' the colour of each record's photo ("" without one).
    Private Function Kayıtlar(Optional renkler As List(Of String) = Nothing) As String()
        Dim liste As New List(Of String)
        Dim r As New ADODB.Recordset
        r.Open("Select * from Ögrenciler order by adsoyad", conn)
        While Not r.EOF
            ' Appending "" turns an empty database field into an empty string, so it shows as
            ' nothing between the bars.
            liste.Add(String.Join("|", {"okulno", "tcno", "sınıf", "adsoyad", "babaadı", "anneadı", "cinsiyet", "dogumtarihi"}.Select(Function(a) r.Fields(a).Value & "")))
            Dim yol As String = r.Fields("resimyolu").Value & ""
            ' A record without a photo adds "", so renkler stays aligned with the returned
            ' records.
            If renkler IsNot Nothing AndAlso yol = "" Then renkler.Add("")
            If renkler IsNot Nothing AndAlso yol <> "" Then
                ' GetPixel's colour is unnamed, so Name is its ARGB hex: red gives ffff0000 and
                ' blue ff0000ff. The Using releases the image file.
                Using b As New Bitmap(yol) : renkler.Add(b.GetPixel(5, 5).Name) : End Using
            End If
            r.MoveNext()
        End While
        Return liste.ToArray()
    End Function

    ''' <summary>
    ''' These are the expected e-Okul records: sınıf is 10, taken from A2's "10. Sınıf / A Şubesi".
    ''' </summary>
    Private Const Ali As String = "101|11111111110|10|ALİ YILMAZ|HASAN|AYŞE|ERKEK|01.02.2009"
    Private Const Zeynep As String = "102|22222222220|10|ZEYNEP ŞAHİN|MEHMET|FATMA|KIZ|03.04.2009"

    <Test>
    Public Sub Emesem_İşaretliSatırlarıAktarır()
        Dim frm As Frm02Excel = Oku(Kitap("xlsx"), "e-Mesem", "RBtnEmesem")
        Assert.AreEqual(2, frm.DGVresim.Rows.Count)
        ' A click on the second row's SEÇ cell unticks it.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frm.DGVresim, {New DataGridViewCellEventArgs(10, 1)})
        frm.BtnDatayaAktar2.PerformClick()
        ' Only Ali is transferred. His class, mother, gender and father arrive joined in the sınıf
        ' field, and the fields after adsoyad stay empty.
        Assert.AreEqual({"101|11111111110|10-A-AYŞE-ERKEK (HASAN)|ALİ YILMAZ||||"}, Kayıtlar())
        ' Messages are compared by their first line, trimmed.
        Assert.AreEqual({"VERİLER ALINDI...", "Aktarma işlemi tamamlandı..."}, Runner.Messages.Select(Function(m) m.Split(ChrW(10))(0).Trim()).ToArray())
    End Sub

    <Test>
    Public Sub Eokul_ResimleriyleAktarır()
        Dim frm As Frm02Excel = Oku(Kitap("xls"), "e-Okul", "RBtnEokul", "RadioButton1")
        ' CircleBar2 stands at 2 after the two cards are read.
        Assert.AreEqual(2, frm.CircleBar2.Value)
        frm.BtnDatayaAktar2.PerformClick()
        Dim renkler As New List(Of String)
        Assert.AreEqual({Ali, Zeynep}, Kayıtlar(renkler))
        Assert.AreEqual({"ffff0000", "ff0000ff"}, renkler)
    End Sub

    <Test>
    Public Sub Eokul_ResimlerHariç_SonraSadeceResimler()
        ' With RadioButton3 the records arrive without photos. The second pass with RadioButton2
        ' gives them their photos and still leaves exactly the two records.
        Oku(Kitap("xlsx"), "e-Okul", "RBtnEokul", "RadioButton3").BtnDatayaAktar2.PerformClick()
        Dim renkler As New List(Of String)
        Assert.AreEqual({Ali, Zeynep}, Kayıtlar(renkler))
        Assert.AreEqual({"", ""}, renkler)
        Oku(Kitap("xlsx"), "e-Okul", "RBtnEokul", "RadioButton2").BtnDatayaAktar2.PerformClick()
        renkler.Clear()
        Assert.AreEqual({Ali, Zeynep}, Kayıtlar(renkler))
        Assert.AreEqual({"ffff0000", "ff0000ff"}, renkler)
    End Sub

    <Test>
    Public Sub Ortaokul_KartlarıResimleriyleAktarır()
        YeniVeritabanı("ORTAOKUL")
        ' Only the sheet is chosen here, with no radio button.
        Oku(Kitap("xls"), "Ortaokul").BtnDatayaAktar2.PerformClick()
        Dim renkler As New List(Of String)
        ' The ortaokul card has no school number.
        Assert.AreEqual({"|11111111110|6-B|ALİ YILMAZ|HASAN|AYŞE|ERKEK|01.02.2009", "|22222222220|6-B|ZEYNEP ŞAHİN|MEHMET|FATMA|KIZ|03.04.2009"}, Kayıtlar(renkler))
        Assert.AreEqual({"ffff0000", "ff0000ff"}, renkler)
    End Sub

    <Test>
    Public Sub ExcelOlmayanDosya_HataGösterir()
        Dim dosya As String = Path.Combine(Application.StartupPath, "liste.xls")
        ' A text file with an .xls name: no sheet is listed, and a single message starting HATA
        ' OLUŞTU is shown.
        File.WriteAllText(dosya, "Excel değil")
        Dim frm As Frm02Excel = Aç(dosya)
        Assert.AreEqual(0, frm.ListBox1.Items.Count)
        StringAssert.StartsWith("HATA OLUŞTU", Runner.Messages.Single())
    End Sub
End Class
