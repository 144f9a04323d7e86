' Backs up the working database by copying the file at mdbYolu byte for byte to a path the user
' picks. The shared connection is closed with BaglantıKapat before the copy and reopened with
' Baglan after it, and the Kapatıldı flag tells the error handler whether that reopening is still
' owed.
Imports System.IO

Public Class Frm15Yedekleme

    Dim Bugün As Date
    Dim YedekYolu As String
    Dim ConnYedek As New ADODB.Connection
    Dim rsYedek As New ADODB.Recordset

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYedekle_Click(sender As Object, e As EventArgs) Handles BtnYedekle.Click
        VeriTabanıYedekle()
    End Sub

    Public Sub VeriTabanıYedekle()
        On Error GoTo hatavar
        Dim YolAdı As String
        Dim Varmı As Boolean
        Dim Kapatıldı As Boolean = False
        Dim Yedekleme As New SaveFileDialog
        Yedekleme.Title = "YEDEK VERİ TABANI KAYDET"
        Yedekleme.Filter = "Yedek veri tabanı dosyası(*.mdb)|*.mdb|Tüm Dosyalar(*.*)|*.*"
        ' Cancelling returns before the connection is touched.
        If Yedekleme.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        YolAdı = Yedekleme.FileName
        Varmı = False
        Varmı = File.Exists(YolAdı)
        ' An existing target is copied over only if the user agrees; otherwise nothing is copied.
        If Varmı = True Then
            If MsgBox("Bu isimde bir dosya zaten kayıtlı. Değiştirilsin mi?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "UYARI") <> vbYes Then
                Exit Sub
            End If
        End If
        YedekYolu = YolAdı
        BaglantıKapat()
        ' Set right after closing, so a failed copy below still reopens the connection in hatavar.
        Kapatıldı = True
10:     File.WriteAllBytes(YedekYolu, File.ReadAllBytes(mdbYolu))
        Baglan()
        Kapatıldı = False
        MsgBox("Veritabanı Yedekleme İşlemi Tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
        Exit Sub
hatavar:
        Call RealHata(Err.Number, Err.Description)
        ' Reopens only when the failure came after closing; an earlier error leaves the open
        ' connection alone.
        If Kapatıldı Then Baglan()
    End Sub

    Private Sub Frm15Yedekleme_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = AnaFrm.Icon
    End Sub

End Class
