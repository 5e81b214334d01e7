Imports System.IO
Imports System.Data.OleDb


''' <summary>
''' Gates entry to the program behind a license date check and a sign-in. On OK, an expiry date is
''' read from a text file and compared with today; if that date has passed or the file is missing,
''' this form and Giris are closed. The admin password comes from the first row of PARAMETRELER,
''' while other users are looked up in KULLANICI, and a successful sign-in copies the user name into
''' Giris.e6. Each wrong password advances ProgressBar1 by 25, so the bar doubles as a failure
''' counter. The license state is shown in Label4 on load, and F1 or Button1 opens the Lisans form.
''' </summary>
Public Class Login
    Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK.Click
        If (System.IO.File.Exists("c:\windows\as\asdsys.txt")) Then
            Dim str As String
            Dim date1 As Date
            str = File.ReadAllText("C:\windows\as\asdsys.txt")

            ' CDate throws if the file text is not a date the current culture can parse.
            date1 = CDate(str)

            Label4.Text = date1.ToString
            Dim SAY As String
            ' DateDiff with "d" counts day boundaries from the stored date to now. A stored date
            ' of yesterday gives 1 and closes the forms, while today's date gives 0 and lets
            ' sign-in continue.
            SAY = (DateDiff("d", date1, Now(), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1))
            If SAY > 0 Then
                MsgBox("Lisans süreniz dolmuş. Lütfen Programcınız ile irtibat kurunuz.(www.mibelio.net)")
                Me.Close()
                Giris.Close()

            End If


        Else
            MsgBox("Lisansınız bulunamıyor. Lütfen Programcınız ile irtibat kurunuz.(www.mibelio.net)")
            Me.Close()
            Giris.Close()

        End If
        Dim conn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA.mdb")
        Dim adapter As New OleDbDataAdapter("select Login from PARAMETRELER ", conn)
        conn.Open()
        Dim datatable As New DataTable
        adapter.Fill(datatable)
        conn.Close()

        Dim sifreP As String
        ' Only the first column of the first row is read, so an empty PARAMETRELER table makes
        ' Rows(0) throw.
        sifreP = datatable.Rows(0).ItemArray(0).ToString


        If KullanıcıAdı.Text = "admin" And Şifre.Text = sifreP Then
            '''''YEDEKLEME
            If Date.Today.Day = 5 Or Date.Today.Day = 10 Or Date.Today.Day = 15 Or Date.Today.Day = 20 Or Date.Today.Day = 25 Or Date.Today.Day = 30 Then
                Dim yedekTarihi As Date

                ' The backup step runs only on days of the month that are multiples of five (5
                ' through 30), and the directory is created before the backup form is shown.
                If IO.Directory.Exists("c:\MIBELIO") = False Then
                    System.IO.Directory.CreateDirectory("C:\MIBELIO")
                End If
                If (System.IO.File.Exists(My.Application.Info.DirectoryPath.ToString + "\yedek.txt") = True) Then
                    yedekTarihi = CDate(File.ReadAllText(My.Application.Info.DirectoryPath.ToString + "\yedek.txt"))
                    ' The backup form is shown only when the date stored in yedek.txt is before
                    ' today. When that date is today or later, this form simply closes.
                    If yedekTarihi < Date.Today Then
                        yedek.Show()
                    Else
                        Me.Close()
                    End If

                Else
                    yedek.Show()
                End If

            Else
                Me.Close()
            End If


        ElseIf KullanıcıAdı.Text = "admin" Then
            ' Starting from 0, four wrong passwords step the bar through 25, 50, 75 and 100, and
            ' the fourth closes both forms. The ordinary-user branch shares the same count.
            ProgressBar1.Value += 25
            MsgBox("Kullanıcı Adı veya Şifre Hatalı")
            If ProgressBar1.Value = 100 Then
                MsgBox("Daha sonra tekrar deyiniz.")
                Giris.Close()
                Me.Close()
            End If
        Else

            ' Every path through this branch ends in Exit Sub, so ordinary users never reach the
            ' reminder or the Giris.e6 assignment at the end. Both admin branches do reach them.
            Dim adapte1 As New OleDbDataAdapter("select * from KULLANICI Where KULLANICI = ? ", conn)
            adapte1.SelectCommand.Parameters.AddWithValue("@KULLANICI", KullanıcıAdı.Text)
            conn.Open()
            Dim datatabl2 As New DataTable
            adapte1.Fill(datatabl2)
            conn.Close()
            Dim sifre As Double
            sifre = (datatabl2.Rows.Count)

            If sifre = 0 Or sifre = -1 Then
                MsgBox("Kullanıcı bulunamadı.")
                Exit Sub
            End If

            ' Column index 1 of the matched row is compared as the password. When the name appears
            ' more than once, only the first matching row is checked.
            If Şifre.Text = datatabl2.Rows(0).ItemArray(1).ToString Then
                Giris.e6.Text = KullanıcıAdı.Text
                Me.Close()
            Else
                ProgressBar1.Value += 25
                MsgBox("Kullanıcı Adı veya Şifre Hatalı")
                If ProgressBar1.Value = 100 Then
                    MsgBox("Daha sonra tekrar deyiniz.")
                    Giris.Close()
                    Me.Close()
                End If
                Exit Sub
            End If
            Exit Sub
        End If
        ''''''Hatırlat'''''
        If Hatırlatma.Checked = True Then
            Önemli.ShowDialog()
        End If
        ' Runs after the optional Önemli dialog, and only when the admin branches fall through to
        ' this point.
        Giris.e6.Text = KullanıcıAdı.Text
        '''Hatırlat bitş'
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.Click
        Giris.Close()
        Me.Close()

    End Sub

    Private Sub Login_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub Login_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' F1 here opens Lisans without blocking, unlike the modal ShowDialog used from the user
        ' name box and from Button1.
        If e.KeyValue = Keys.F1 Then
            Lisans.Show()
        End If
        If e.KeyValue = Keys.F4 Then
            Giris.Close()
        End If

    End Sub

    Private Sub Login_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    End Sub

    Private Sub Login_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Label4.Text = "Lisans yok"
        If (System.IO.File.Exists("c:\windows\as\asdsys.txt") = True) Then
            Dim str As String
            Dim date1 As Date
            str = File.ReadAllText("C:\windows\as\asdsys.txt")

            ' Uses the same parse as OK_Click. Label4 keeps "Lisans yok" when the file is absent.
            date1 = CDate(str)

            Label4.Text = date1.ToString
        Else
            Label4.Text = "Lisans yok"
        End If
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub

    Private Sub KullanıcıAdı_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles KullanıcıAdı.KeyDown
        If e.KeyValue = Keys.F1 Then
            Lisans.ShowDialog()
        End If
        If e.KeyValue = Keys.F4 Then
            Giris.Close()
        End If

    End Sub

    Private Sub KullanıcıAdı_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KullanıcıAdı.TextChanged

    End Sub

    Private Sub Şifre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Şifre.KeyDown
        If e.KeyValue = Keys.F4 Then
            Giris.Close()
        End If

    End Sub

    Private Sub Şifre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Şifre.TextChanged

    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start("http://www.mibelio.net")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Lisans.ShowDialog()

    End Sub
End Class
