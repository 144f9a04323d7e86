' Stand-in for the vendor's licence library PswNET (PswNET.MyTools.PassWord), which can't be had.
' It reads, writes and deletes the licence files it is given and validates nothing: it knows no
' licence code, so the codes it gives to compare with never equal one read from a file, and the
' program always stays in demo mode.
Namespace PswNET.MyTools
    Public Class PassWord
        ' A code read from a file is one line, so it never holds a line break and never equals this.
        Private Const KodYok As String = vbLf
        Public TarihHatalı As Boolean
        ' Dates as yyyyMMdd numbers: a difference of 10000 is one year.
        Public LsnTarih As Double
        Public SonKulTarih As Double

        Public Function UidKodAl(ByVal DosyaAdı As String) As String
            Return Lisans1Al(DosyaAdı)
        End Function

        ' The first line of the file, trimmed; "" when there is no file.
        Public Function Lisans1Al(ByVal DosyaAdı As String) As String
            If Not IO.File.Exists(DosyaAdı) Then Return ""
            Using Okuyucu As New IO.StreamReader(DosyaAdı)
                Return If(Okuyucu.ReadLine(), "").Trim()
            End Using
        End Function

        ' The UID's characters 8-15 are its start date (yyyyMMdd); anything else is a wrong date.
        Public Sub BaşTarihAl(ByVal Uid As String, ByVal Program As String)
            Dim Tarih As Date
            TarihHatalı = Not Date.TryParseExact(Mid(Uid, 8, 8), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Tarih)
            LsnTarih = Val(Format(Tarih, "yyyyMMdd"))
        End Sub

        ' Writes today's date to the file as the last use.
        Public Sub SonKullanımKaydet(ByVal DosyaAdı As String)
            SonKulTarih = Val(Format(Today, "yyyyMMdd"))
            IO.File.WriteAllText(DosyaAdı, SonKulTarih.ToString())
        End Sub

        Public Function DogrulamaKrm(ByVal KurumKodu As String, ByVal Program As String) As String
            Return KodYok
        End Function

        Public Function DogrulamaPrg(ByVal ProgramKodu As String, ByVal Program As String) As String
            Return KodYok
        End Function

        Public Sub LisansSil(ByVal DosyaAdı As String)
            IO.File.Delete(DosyaAdı)
        End Sub
    End Class
End Namespace
