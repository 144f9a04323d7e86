''' <summary>
''' Shows the school's general details and a five-row board grid, and saves them back as the single
''' row of the Genelbilgiler table. Load fills the controls from dsp_Modül fields after KurumBilgiAl
''' runs, and the grid rows must first be built by dgvDüzenle, because Load and VeriKaydet read and
''' write those rows by fixed index. Saving checks three required fields, prepares the table and its
''' columns by name, and then writes every control into the first record. It can also copy the
''' school name into two student tables, and then reloads the module fields. On close those fields
''' are pushed to the main form's labels.
''' </summary>
Public Class Frm01Genelbilgiler

    ''' <summary>
    ''' dgvDüzenle runs before the grid is filled because Load writes into rows 0 to 4, and those
    ''' rows exist only after it runs.
    ''' </summary>
    Private Sub Frm01Genelbilgiler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = AnaFrm.Icon

        cboxÖgretimYılı.Items.Clear()
        dgvDüzenle()
        GBoxLise.Visible = False
        GBoxOrta.Visible = False

        Dim i As Integer
        For i = 2016 To 2150
            ' In VB, + binds tighter than &, so i = 2016 gives "2016-2017". The loop adds 135
            ' entries, ending at "2150-2151".
            cboxÖgretimYılı.Items.Add(i & "-" & i + 1)
        Next

        ' Index 0 is only a default. The next lines replace it when a stored year exists.
        cboxÖgretimYılı.SelectedIndex = 0

        ' The dsp_Modül fields read below are read after this call.
        dsp_Modül.KurumBilgiAl()

        ' Both group boxes were hidden first, so at most one of them becomes visible here. The
        ' comparison is exact, including the dotted capital İ.
        If dsp_Modül.OkulTürü = "LİSE" Then
            GBoxLise.Visible = True
        End If

        If dsp_Modül.OkulTürü = "ORTAOKUL" Then
            GBoxOrta.Visible = True
        End If

        TXT00.Text = dsp_Modül.KurumKodu
        TXT0.Text = dsp_Modül.il
        TXT1.Text = dsp_Modül.ilçe
        TXT2.Text = dsp_Modül.OkulAdı
        TXT3.Text = dsp_Modül.Müdüradı
        TXT4.Text = dsp_Modül.UyariSayi
        ' Concatenating "" makes a Nothing value compare as empty, so the default year at index 0
        ' stays when nothing is stored.
        If dsp_Modül.ÖgretimYılı & "" <> "" Then cboxÖgretimYılı.Text = dsp_Modül.ÖgretimYılı
        TXT5.Text = dsp_Modül.Antet
        TXT6.Text = dsp_Modül.ResmiYazıKodu
        TXT7.Text = dsp_Modül.Adres
        TXT8.Text = dsp_Modül.TelNo
        TXT9.Text = dsp_Modül.FaxNo


        ' Either assignment can raise CBoxOkulTürü_SelectedIndexChanged. That handler recomputes
        ' the group box visibility from the combo text, so the combo has the final say over the
        ' checks above.
        CBoxOkulTürü.SelectedIndex = 0
        If dsp_Modül.OkulTürü & "" <> "" Then cBoxOkulTürü.Text = dsp_Modül.OkulTürü


        'KURUL BİLGİLERİ
        With DGVkurul
            ' Grid columns are: 1 for name, 2 for title, 3 for substitute name and 4 for
            ' substitute title. Row 0 is the chair and rows 1 to 4 are the members. Title cells
            ' are set only when a stored title is non-empty, so otherwise they stay Nothing.
            .Rows(0).Cells(1).Value = dsp_Modül.KurulBaşkanı
            .Rows(1).Cells(1).Value = dsp_Modül.Üye1
            .Rows(2).Cells(1).Value = dsp_Modül.Üye2
            .Rows(3).Cells(1).Value = dsp_Modül.Üye3
            .Rows(4).Cells(1).Value = dsp_Modül.Üye4

            If dsp_Modül.KurulBaşkanıünvan <> "" Then
                .Rows(0).Cells(2).Value = dsp_Modül.KurulBaşkanıünvan
            End If
            If dsp_Modül.Üye1ünvan <> "" Then
                .Rows(1).Cells(2).Value = dsp_Modül.Üye1ünvan
            End If
            If dsp_Modül.Üye2ünvan <> "" Then
                .Rows(2).Cells(2).Value = dsp_Modül.Üye2ünvan
            End If
            If dsp_Modül.Üye3ünvan <> "" Then
                .Rows(3).Cells(2).Value = dsp_Modül.Üye3ünvan
            End If
            If dsp_Modül.Üye4ünvan <> "" Then
                .Rows(4).Cells(2).Value = dsp_Modül.Üye4ünvan
            End If


            .Rows(0).Cells(3).Value = dsp_Modül.YedekKurulBaşkanı
            .Rows(1).Cells(3).Value = dsp_Modül.YedekÜye1
            .Rows(2).Cells(3).Value = dsp_Modül.YedekÜye2
            .Rows(3).Cells(3).Value = dsp_Modül.YedekÜye3
            .Rows(4).Cells(3).Value = dsp_Modül.YedekÜye4

            If dsp_Modül.YedekKurulBaşkanıünvan <> "" Then
                .Rows(0).Cells(4).Value = dsp_Modül.YedekKurulBaşkanıünvan
            End If

            If dsp_Modül.YedekÜye1ünvan <> "" Then
                .Rows(1).Cells(4).Value = dsp_Modül.YedekÜye1ünvan
            End If
            If dsp_Modül.YedekÜye2ünvan <> "" Then
                .Rows(2).Cells(4).Value = dsp_Modül.YedekÜye2ünvan
            End If
            If dsp_Modül.YedekÜye3ünvan <> "" Then
                .Rows(3).Cells(4).Value = dsp_Modül.YedekÜye3ünvan
            End If
            If dsp_Modül.YedekÜye4ünvan <> "" Then
                .Rows(4).Cells(4).Value = dsp_Modül.YedekÜye4ünvan
            End If

        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the board grid with five labelled rows. The grid's columns are expected to exist
    ''' already, since the code only clears rows and indexes existing columns.
    ''' </summary>
    Sub dgvDüzenle()

        With DGVkurul
            .Rows.Clear()

            'KOLONLARIN MODU
            Dim i As Integer
            ' Sorting is disabled because the rest of the form treats row position as meaning. If
            ' the user sorted the grid, Rows(0) would no longer be the chair and VeriKaydet would
            ' store the names under the wrong fields.
            For i = 0 To .ColumnCount - 1
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            'SATIR YÜKSEKLİĞİ
            .RowTemplate.Height = 33

            Dim adıad As String = ""

            ' Each z from 0 to 4 adds exactly one row, with its label in column 0 and an empty
            ' column 1. Because the row height was set on the template first, all five rows get
            ' it.
            For z = 0 To 4
                If z = 0 Then adıad = "BAŞKAN : " : .Rows.Add(adıad, "")
                If z = 1 Then adıad = "1. ÜYE :" : .Rows.Add(adıad, "")
                If z = 2 Then adıad = "2. ÜYE :" : .Rows.Add(adıad, "")
                If z = 3 Then adıad = "3. ÜYE :" : .Rows.Add(adıad, "")
                If z = 4 Then adıad = "4. ÜYE :" : .Rows.Add(adıad, "")

            Next z
        End With

    End Sub

    ''' <summary>
    ''' Closing triggers FormClosed, which copies the module values, not the text boxes, to the main
    ''' form.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks the required fields in order: school type, year, then institution code. The first
    ''' empty one is focused and saving stops there.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If CBoxOkulTürü.Text = "" Then
            MsgBox("Okul Türü, girilmesi zorunlu alandır.", vbCritical, "UYARI") : CBoxOkulTürü.Select() : Exit Sub
        End If

        If cboxÖgretimYılı.Text = "" Then
            MsgBox("Öğretim Yılı, girilmesi zorunlu alandır.", vbCritical, "UYARI") : cboxÖgretimYılı.Select() : Exit Sub
        End If
        If TXT00.Text = "" Then
            MsgBox("Kurum Kodu, girilmesi zorunlu alandır.", vbCritical, "UYARI") : TXT00.Select() : Exit Sub
        End If


        ' TabloSil is called on the table name first. The existence check and creation follow.
        dsp_Modül.TabloSil("Genelbilgiler")

        'Tablo varligi kontrol ediliyor yoksa olusturuluyor
        Dim tablo As String = ""
        tablo = "Genelbilgiler"
        If dsp_Modül.TabloKontrol(tablo) = 0 Then
            ' The new table starts with only a text column named sıra. The remaining columns are
            ' added by name below, and each name must match a Fields.Item name in VeriKaydet, or
            ' writing that field fails.
            dsp_Modül.conn.Execute("Create TABLE " & tablo & " (sıra Text)")
        End If

        'KOLONLARI OLUSTUR
        'genelbilgiler
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "kurumkodu")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "il")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "ilçe")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "OkulAdı")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Müdüradı")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "ÖgretimYılı")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Antet")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "ResmiYazıKodu")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "adres")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "telno")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "faxno")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "okultürü")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "uyarisayi")


        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "KurulBaşkanı")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Üye1")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Üye2")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Üye3")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Üye4")

        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "KurulBaşkanıünvan")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Üye1ünvan")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Üye2ünvan")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Üye3ünvan")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "Üye4ünvan")

        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekKurulBaşkanı")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekÜye1")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekÜye2")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekÜye3")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekÜye4")

        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekKurulBaşkanıünvan")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekÜye1ünvan")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekÜye2ünvan")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekÜye3ünvan")
        dsp_Modül.KolonKontrolEt_Ekle(dsp_Modül.conn, tablo, "YedekÜye4ünvan")

        ' Writing happens only after every column has been ensured.
        VeriKaydet()

    End Sub

    ''' <summary>
    ''' Opens the whole table with an updatable cursor and always writes to its first record. When
    ''' the table is empty, EOF and BOF are both true, so a blank record is added and saved first;
    ''' that gives MoveFirst a row to land on.
    ''' </summary>
    Sub VeriKaydet()
        dsp_Modül.rs = New ADODB.Recordset
        Dim sorgu As String

        sorgu = "Select * from genelbilgiler"

        dsp_Modül.rs.Open(sorgu, dsp_Modül.conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs.EOF And dsp_Modül.rs.BOF Then
            dsp_Modül.rs.AddNew()
            dsp_Modül.rs.Update()
        End If

        dsp_Modül.rs.MoveFirst()

        dsp_Modül.rs.Fields.Item("okultürü").Value = CBoxOkulTürü.Text & ""
        dsp_Modül.rs.Fields.Item("ÖgretimYılı").Value = cboxÖgretimYılı.Text & ""
        dsp_Modül.rs.Fields.Item("kurumkodu").Value = TXT00.Text & ""
        dsp_Modül.rs.Fields.Item("il").Value = TXT0.Text & ""
        dsp_Modül.rs.Fields.Item("ilçe").Value = TXT1.Text & ""
        dsp_Modül.rs.Fields.Item("OkulAdı").Value = TXT2.Text & ""
        dsp_Modül.rs.Fields.Item("Müdüradı").Value = TXT3.Text & ""
        dsp_Modül.rs.Fields.Item("uyarisayi").Value = TXT4.Text & ""
        dsp_Modül.rs.Fields.Item("Antet").Value = TXT5.Text & ""
        dsp_Modül.rs.Fields.Item("ResmiYazıKodu").Value = TXT6.Text & ""
        dsp_Modül.rs.Fields.Item("adres").Value = TXT7.Text & ""
        dsp_Modül.rs.Fields.Item("telno").Value = TXT8.Text & ""
        dsp_Modül.rs.Fields.Item("faxno").Value = TXT9.Text & ""

        With DGVkurul

            ' Grid cells that were never filled hold Nothing. Concatenating "" stores an empty
            ' string in their place.
            dsp_Modül.rs.Fields.Item("KurulBaşkanı").Value = .Rows(0).Cells(1).Value & ""
            dsp_Modül.rs.Fields.Item("Üye1").Value = .Rows(1).Cells(1).Value & ""
            dsp_Modül.rs.Fields.Item("Üye2").Value = .Rows(2).Cells(1).Value & ""
            dsp_Modül.rs.Fields.Item("Üye3").Value = .Rows(3).Cells(1).Value & ""
            dsp_Modül.rs.Fields.Item("Üye4").Value = .Rows(4).Cells(1).Value & ""

            dsp_Modül.rs.Fields.Item("KurulBaşkanıünvan").Value = .Rows(0).Cells(2).Value & ""
            dsp_Modül.rs.Fields.Item("Üye1ünvan").Value = .Rows(1).Cells(2).Value & ""
            dsp_Modül.rs.Fields.Item("Üye2ünvan").Value = .Rows(2).Cells(2).Value & ""
            dsp_Modül.rs.Fields.Item("Üye3ünvan").Value = .Rows(3).Cells(2).Value & ""
            dsp_Modül.rs.Fields.Item("Üye4ünvan").Value = .Rows(4).Cells(2).Value & ""

            dsp_Modül.rs.Fields.Item("YedekKurulBaşkanı").Value = .Rows(0).Cells(3).Value & ""
            dsp_Modül.rs.Fields.Item("YedekÜye1").Value = .Rows(1).Cells(3).Value & ""
            dsp_Modül.rs.Fields.Item("YedekÜye2").Value = .Rows(2).Cells(3).Value & ""
            dsp_Modül.rs.Fields.Item("YedekÜye3").Value = .Rows(3).Cells(3).Value & ""
            dsp_Modül.rs.Fields.Item("YedekÜye4").Value = .Rows(4).Cells(3).Value & ""

            dsp_Modül.rs.Fields.Item("YedekKurulBaşkanıünvan").Value = .Rows(0).Cells(4).Value & ""
            dsp_Modül.rs.Fields.Item("YedekÜye1ünvan").Value = .Rows(1).Cells(4).Value & ""
            dsp_Modül.rs.Fields.Item("YedekÜye2ünvan").Value = .Rows(2).Cells(4).Value & ""
            dsp_Modül.rs.Fields.Item("YedekÜye3ünvan").Value = .Rows(3).Cells(4).Value & ""
            dsp_Modül.rs.Fields.Item("YedekÜye4ünvan").Value = .Rows(4).Cells(4).Value & ""

        End With

        ' Update commits the edited first record. The recordset is then closed and released so
        ' that dsp_Modül.rs is not left open.
        dsp_Modül.rs.Update()
        dsp_Modül.rs.Close()
        dsp_Modül.rs = Nothing

        ' The school name update runs only after the general record is saved, and only on Yes.
        If MsgBox("Okul adı, Tüm öğrenciler için güncellensin mi?", vbQuestion + vbYesNo, "GÜNCELLEME ONAYI") = vbYes Then

            ÖgrenciOkulAdıGüncelle()
        End If


        ' The module fields are reloaded from the saved row, so FormClosed shows what was stored
        ' rather than unsaved edits.
        dsp_Modül.KurumBilgiAl()
        MsgBox("Kayıt işlemi tamamlandı.", vbInformation, "BİLGİ")
    End Sub

    ''' <summary>
    ''' The labels take dsp_Modül values. If the user closes without saving, the main form keeps the
    ''' values last loaded by KurumBilgiAl.
    ''' </summary>
    Private Sub Frm01Genelbilgiler_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        AnaFrm.LblOkulAdi.Text = dsp_Modül.OkulAdı
        AnaFrm.LBLÖgretimYılı.Text = dsp_Modül.ÖgretimYılı

    End Sub

    ''' <summary>
    ''' Hides both boxes and then shows the one matching the combo text exactly. Any other text
    ''' leaves both hidden.
    ''' </summary>
    Private Sub CBoxOkulTürü_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxOkulTürü.SelectedIndexChanged
        GBoxLise.Visible = False
        GBoxOrta.Visible = False
        If CBoxOkulTürü.Text = "LİSE" Then GBoxLise.Visible = True
        If CBoxOkulTürü.Text = "ORTAOKUL" Then GBoxOrta.Visible = True

    End Sub

    Private Sub DGVkurul_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DGVkurul.CellContentClick

    End Sub

    ''' <summary>
    ''' With full-row selection, a column header's selection back colour is set to the normal header
    ''' back colour, so a selected column's header keeps the normal header colour.
    ''' </summary>
    Private Sub DGVkurul_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles DGVkurul.ColumnStateChanged

        With CType(sender, DataGridView)

            If .SelectionMode = DataGridViewSelectionMode.FullRowSelect Then

                e.Column.HeaderCell.Style.SelectionBackColor = .ColumnHeadersDefaultCellStyle.BackColor

            End If

        End With

    End Sub

    ''' <summary>
    ''' Runs two parameterised UPDATE statements that set okul to the school name text in Ögrenciler
    ''' and OlayÖgrenciler. Neither statement has a WHERE clause, so every row in both tables is
    ''' changed.
    ''' </summary>
    Sub ÖgrenciOkulAdıGüncelle()
        Dim sorgu As String
        Dim komut As ADODB.Command

        'ÖGRENCİLERİNN OKUL ADI BİLGİSİNİ GÜNCELLE

        sorgu = "update Ögrenciler set okul=?"

        komut = New ADODB.Command
        komut.ActiveConnection = dsp_Modül.conn
        komut.CommandText = sorgu
        ' The parameter size is the text length plus one. For example, a 10-character name gives a
        ' size of 11, and an empty name gives 1.
        komut.Parameters.Append(komut.CreateParameter("okul", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Len(TXT2.Text) + 1, TXT2.Text))
        dsp_Modül.rs0 = New ADODB.Recordset
        ' Opening the recordset with the Command is what runs the UPDATE.
        dsp_Modül.rs0.Open(komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        'OLAY ÖĞRENCİ TABLOSU için
        sorgu = "update OlayÖgrenciler set okul=?"

        komut = New ADODB.Command
        komut.ActiveConnection = dsp_Modül.conn
        komut.CommandText = sorgu
        komut.Parameters.Append(komut.CreateParameter("okul", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Len(TXT2.Text) + 1, TXT2.Text))
        dsp_Modül.rs0 = New ADODB.Recordset
        ' The same is done for the second table. dsp_Modül.rs0 is reassigned to a fresh recordset
        ' for this statement.
        dsp_Modül.rs0.Open(komut, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub


End Class
