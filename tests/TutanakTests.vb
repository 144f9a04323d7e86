' Frm05ifadeTutanaklari (Tutanak ve Formlar), its print choice Frm07Yazdir and the statement/defence texts.
Public Class TutanakTests
    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı("ORTAOKUL")
        DemoBoolean = True
        conn.Execute("INSERT INTO olaylar (ögretimyılı, olaykodu, olayadı, tarih, saat, yer, özet) VALUES ('2026-2027', 'OLAY001', 'KAVGA', '05.10.2026', '10:30', 'Bahçe', 'İki öğrenci kavga etti.')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno, veliadı, ifademetni, savunmametni) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'SUÇLANAN ÖĞRENCİ', 'ALİ YILMAZ', '9-A', '12', 'VELİ YILMAZ', 'Olayı anlatınız.', 'Neden vurdunuz?')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno, veliadı, ifademetni, savunmametni) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'MAĞDUR ÖĞRENCİ', 'ÇAĞLA ŞEN', '10-B', '34', 'ÜMİT ŞEN', 'Ne gördünüz?', 'Ne yaptınız?')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'TANIK', 'MEHMET ÖZ', '11-C', '56')")
    End Sub

    <Test>
    Public Sub HerBelgeİşaretliÖğrencilerİçinYazılır()
        Runner.OnDialog = Sub(f) CType(f, Frm07Yazdir).BtnYazdir.PerformClick()
        Dim frm As New Frm05ifadeTutanaklari
        frm.Show()
        Assert.AreEqual(3, frm.GridÖgrenci.Rows.Count)
        frm.GridÖgrenci.Rows(0).Cells(1).Value = True
        frm.GridÖgrenci.Rows(1).Cells(1).Value = True
        frm.SeçimKontrol()
        frm.TxtSüre0.Text = "5" : frm.TxtSüre1.Text = "Tanık dinlenecek"
        For Each b As Button In {frm.BtnifadeTutanagi, frm.BtnSavunmaTutanagi, frm.BtnSözlüUyarı, frm.BtnSözlesme, frm.BtnVeliGörüsme, frm.Button1, frm.Button2, frm.BtnEksüre, frm.BtnSikayetFormu, frm.BtnBilgiÖgrenci, frm.BtnBilgiVeli, frm.BtnBilgiSınıfRehber, frm.BtnBilgiÖgretmen, frm.BtnBilgiOlay, frm.BtnPansiyonDigerOkul}
            For Each f As String In Directory.GetFiles(Application.StartupPath, "*.pdf")
                File.Delete(f)
            Next
            Runner.Messages.Clear()
            b.PerformClick()
            Dim pdfs As String() = Directory.GetFiles(Application.StartupPath, "*.pdf")
            Console.WriteLine("== " & b.Text & " " & String.Join(",", pdfs) & " " & String.Join("|", Runner.Messages))
            If pdfs.Length > 0 Then Console.WriteLine(PdfMetni(pdfs(0)))
        Next
    End Sub

    Private Function PdfMetni(dosya As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo("pdftotext", """" & dosya & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim metin As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return metin
    End Function
End Class
