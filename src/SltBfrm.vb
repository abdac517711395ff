''' <summary>
''' Places the form at the stored position and size, makes its background colour the transparency
''' key so only image pixels stay visible, and stacks four full-size picture boxes holding images 0
''' to 3 of BkSpGamFl. Only PIC0 is visible when loading ends.
''' </summary>
Public Class SltBfrm
    Private Sub SltBfrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Both reads are called before any of the shared placement, size, colour or image
            ' values below are used.
            Call A_kankyou.KanReadG()
            Call A_kankyou.KanReadK()

            Me.Left = FormPlaceX
            Me.Top = FormPlaceY
            Me.Width = FormSizeX
            Me.Height = FormSizeY
            Me.BackColor = Color.FromArgb(TrsCd_R, TrsCd_G, TrsCd_B)
            ' With BackColor equal to TransparencyKey, the form's own background is drawn
            ' see-through and clicks on it pass through.
            Me.TransparencyKey = Color.FromArgb(TrsCd_R, TrsCd_G, TrsCd_B)

            PIC0.Visible = True
            PIC1.Visible = False
            PIC2.Visible = False
            PIC3.Visible = False

            PIC0.Left = 0
            PIC0.Top = 0
            PIC0.Width = FormSizeX
            PIC0.Height = FormSizeY
            PIC0.Image = LoadCopy(BkSpGamFl(0))

            PIC1.Left = 0
            PIC1.Top = 0
            PIC1.Width = FormSizeX
            PIC1.Height = FormSizeY
            PIC1.Image = LoadCopy(BkSpGamFl(1))

            PIC2.Left = 0
            PIC2.Top = 0
            PIC2.Width = FormSizeX
            PIC2.Height = FormSizeY
            PIC2.Image = LoadCopy(BkSpGamFl(2))

            PIC3.Left = 0
            PIC3.Top = 0
            PIC3.Width = FormSizeX
            PIC3.Height = FormSizeY
            PIC3.Image = LoadCopy(BkSpGamFl(3))

        Catch ex As Exception
            ' On any failure, such as an image that cannot be loaded, only a message is shown, and
            ' the form stays open with whatever was set before the failing step.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "LOAD ERR")
        End Try
    End Sub

    Private Sub SltBfrm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub TM1_Tick(sender As Object, e As EventArgs)

    End Sub

End Class
