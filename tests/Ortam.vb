' Shared by the tests: a fresh dsp.mdb beside the program (and no documents left from an earlier
' test), opened by the program's own start calls.
Public Module Ortam
    Public Sub YeniVeritabanı(Optional okulTürü As String = "LİSE", Optional öğretimYılı As String = "2026-2027")
        If conn IsNot Nothing Then BaglantıKapat()
        File.Delete(Path.Combine(Application.StartupPath, "dsp.mdb"))
        For Each belge As String In Directory.GetFiles(Application.StartupPath, "*.pdf")
            File.Delete(belge)
        Next
        DatabaseTableCopy.TabloyuIkiSutundanBiriDoluKopyala(Path.Combine(Application.StartupPath, "dsp.mdb"), "", "Ögrenciler", "OlayÖgrenciler", "yaziliuyari", "olaykodu")
        Baglan()
        TablolarınKontrolü()
        CezaMaddesiOkulTürüEkle()
        CezaMaddesiYükleORTA()
        If okulTürü <> "" Then conn.Execute("INSERT INTO genelbilgiler (OkulAdı, ÖgretimYılı, okultürü, Müdüradı, KurulBaşkanı) VALUES ('Deneme Lisesi', '" & öğretimYılı & "', '" & okulTürü & "', 'Müdür Bey', 'Başkan Hanım')")
        KurumBilgiAl()
        OkulAdiGüncelle()
    End Sub

    ' The text of a PDF (a path, or a name beside the program), read back with pdftotext.
    Public Function PdfMetni(dosya As String) As String
        Dim yol As String = Path.Combine(Application.StartupPath, dosya)
        Assert.IsTrue(File.Exists(yol), yol)
        Return Çalıştır("pdftotext", """" & yol & """ -")
    End Function

    ' What a program prints.
    Public Function Çalıştır(program As String, argümanlar As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo(program, argümanlar) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim metin As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return metin
    End Function

    ' The first row a query gives, its values joined by spaces; "(yok)" when there is none.
    Public Function Değer(sql As String) As String
        Dim r As New ADODB.Recordset
        r.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Değer = If(r.EOF, "(yok)", String.Join(" ", Enumerable.Range(0, r.Fields.Count).Select(Function(i) r.Fields(i).Value & "")))
        r.Close()
    End Function

    ' A control of a form by its name, late bound.
    Public Function Denetim(frm As Form, ad As String) As Object
        Return frm.Controls.Find(ad, True)(0)
    End Function
End Module
