' The main window's chart: AnaFrm.GrafikCiz counts the current school year's penalties into Chart1.
Public Class ChartTests
    <SetUp>
    Public Sub Hazırla()
        ' Each test starts from a fresh database whose current year is 2026-2027, the year
        ' GrafikCiz counts.
        YeniVeritabanı(öğretimYılı:="2026-2027")
    End Sub

    Private Sub OlayÖgrenciEkle(öğretimYılı As String, verilenCeza As String, yazılıUyarı As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = "INSERT INTO olayÖgrenciler (ögretimyılı, verilenceza, yaziliuyari) VALUES (?, ?, ?)"
        For Each xDeger As String In {öğretimYılı, verilenCeza, yazılıUyarı}
            ' Parameters are positional, in the order of the column list; an empty value such as
            ' "" still gets a size of 1, never 0.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, xDeger.Length), xDeger))
        Next
        cmd.Execute()
    End Sub

    <Test>
    Public Sub GrafikCiz_YılınCezaSayılarınıÇizer()
        OlayÖgrenciEkle("2026-2027", "KINAMA", "")
        OlayÖgrenciEkle("2026-2027", "KINAMA", "ALDI")
        OlayÖgrenciEkle("2026-2027", "OKUL DEĞİŞTİRME", "")
        OlayÖgrenciEkle("2025-2026", "KINAMA", "ALDI")
        Dim frm As New AnaFrm
        frm.GrafikCiz()
        Dim noktalar = frm.Chart1.Series(0).Points
        ' Of the four rows, only the three from 2026-2027 count: KINAMA's bar at index 3 is 2, not
        ' 3.
        Assert.AreEqual(New Double() {0, 1, 0, 2, 0, 1, 0}, noktalar.Select(Function(p) p.YValues(0)).ToArray())
        Assert.AreEqual("KINAMA", noktalar(3).AxisLabel)

        ' Drawn again (AnaFrm does on every Activated), the bars are replaced, not added.
        OlayÖgrenciEkle("2026-2027", "SÖZLÜ OLARAK UYARMA", "")
        frm.GrafikCiz()
        ' noktalar is the collection taken before the redraw, so this passes only when GrafikCiz
        ' refills the same series. The new row raises just the first bar, from 0 to 1.
        Assert.AreEqual(New Double() {1, 1, 0, 2, 0, 1, 0}, noktalar.Select(Function(p) p.YValues(0)).ToArray())
    End Sub
End Class
