''' <summary>
''' Dialog that shows information about the program. On load, Clture_hyo switches the title and two
''' labels to English captions when A_start.CltureFlg is set. Pressing OK updates the Sltmenu label
''' from A_main.IDnum, refreshes Sltmain and closes the dialog. Clicking LB5 opens a web page
''' through UrlOpen.
''' </summary>
Public Class S_ver

    Private Sub S_ver_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub

    Private Sub S_ver_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Call Clture_hyo()


        Dim flg_a, flg_b As String

    End Sub

    ''' <summary>
    ''' When the flag is not set, the captions set in the designer stay unchanged.
    ''' </summary>
    Private Sub Clture_hyo()
        'If Cltureフラグ１=True changeコントロール
        If A_start.CltureFlg Then
            Me.Text = "About"
            LB01.Text = "Slot-type lottery software"
            LB02.Text = "Sllot"
        End If
    End Sub

    Private Sub CmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdOK.Click
        ' A true IDnum blanks the menu label. Otherwise the label shows the trial-mode text.
        If A_main.IDnum Then
            Sltmenu.LB5.Text = ""
        Else
            Sltmenu.LB5.Text = "試用モード"
        End If

        Sltmain.Refresh()
        Call Me.Close()

    End Sub

    Private Sub PIC2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIC2.Click
        Dim k As Long

    End Sub

    Private Sub LB5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB5.Click
        UrlOpen("https://www.valrenex.net")
    End Sub

    Private Sub LB6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LB6.Click

    End Sub

End Class
