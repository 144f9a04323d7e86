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
End Module
