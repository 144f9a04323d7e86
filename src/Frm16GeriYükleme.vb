Imports System.IO

Public Class Frm16GeriYükleme

    Dim Bugün As Date
    Dim YedekYolu As String
    Dim ConnYedek As New ADODB.Connection
    Dim rsYedek As New ADODB.Recordset

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces the working database at mdbYolu with a chosen backup, then reconnects.
    ''' </summary>
    Private Sub BtnGeriYükle_Click(sender As Object, e As EventArgs) Handles BtnGeriYükle.Click
        On Error GoTo hatavar
        Dim YedekAdı As String
        Dim Kapatıldı As Boolean = False
        Dim Geriyükleme As New OpenFileDialog
        Geriyükleme.Title = "YEDEK VERİ TABANI KAYDET"
        Geriyükleme.Filter = "Yedek veri tabanı dosyası(*.mdb)|*.mdb|Tüm Dosyalar(*.*)|*.*"
10:     If Geriyükleme.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        YedekAdı = Geriyükleme.FileName
        ' An empty name shows the dialog again.
        If YedekAdı = "" Then GoTo 10
        YedekYolu = YedekAdı
        BaglantıKapat()
        Kapatıldı = True
        ' The backup is read whole before the working file is written, so a backup that can't be
        ' read, or the working file itself, leaves it as it was; the connection is closed
        ' beforehand so the file is not held open.
        File.WriteAllBytes(mdbYolu, File.ReadAllBytes(YedekYolu))
        Baglan()
        Kapatıldı = False
        TablolarınKontrolü()
        MsgBox("Veritabanı geri yükleme işlemi tamamlandı.", vbOKOnly + vbInformation, "BİLGİ")
        Exit Sub
hatavar:
        Call RealHata(Err.Number, Err.Description)
        If Kapatıldı Then Baglan()
    End Sub

    Private Sub Frm16GeriYükleme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = AnaFrm.Icon
    End Sub
End Class
