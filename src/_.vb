Public Class חלון_הגדרות
    Private Sub לחצן_בחר_גופן_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles לחצן_בחר_גופן.Click
        ' Cancelling the picker leaves the label and font unchanged.
        If דיאלוג_גופן.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            With דיאלוג_גופן.Font
                תווית_גופן.Text = 枅枎.旜斐斑 & 枅枎.旣斐斒 & 枅枎.斥斐斓 & 枅枎.斿斐斔 & 枅枎.旧斐斕 & 枅枎.旣斐斖 & _
                    枅枎.斺斐斗 & 枅枎.斿斐斘 & 枅枎.斳斐料 & 枅枎.斩斐斚 & 枅枎.旡斐斛 & 枅枎.旇斐斜 & _
                    枅枎.旆斐斝 & 枅枎.族斐斞 & 枅枎.料斐斟 & 枅枎.旘斐斠 & 枅枎.斪斐斡 & 枅枎.斖斐斢 & _
                    枅枎.斬斐斣 & 枅枎.旱斐斤 & 枅枎.斱斐斥 & 枅枎.旑斐斦 & 枅枎.斵斐斧 & 枅枎.斵斐斨 & _
                    枅枎.斱斐斩 & 枅枎.斦斐斪 & .Name & 枅枎.斦斐斫 & 枅枎.斻斐斬 & 枅枎.旎斐断 & _
                    枅枎.斩斐斮 & 枅枎.旕斐斯 & 枅枎.旋斐新 & 枅枎.旍斐斱 & .Size
            End With
        End If
    End Sub
    Private Sub לחצן_אישור_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles לחצן_אישור.Click
        ' The button's DialogResult closes the form after this runs; Cancel saves nothing.
        My.Settings.גופן_תוצאות = דיאלוג_גופן.Font
        My.Settings.Save()
        ' When this is Nothing, the font is still saved but not applied now.
        If 楺氾.楺汔 IsNot Nothing Then
            楺氾.楺汔.楺樢 = My.Settings.גופן_תוצאות
        End If
    End Sub
    '    form load
    Private Sub חלון_הגדרות_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seeding the dialog with the stored font means OK without picking re-saves that font, and
        ' the picker opens on it.
        With My.Settings.גופן_תוצאות
            תווית_גופן.Text = 枅枎.斘斐斲 & 枅枎.斕斐斳 & 枅枎.斠斐斴 & 枅枎.斩斐斵 & 枅枎.斸斐斶 & 枅枎.旋斐斷 & _
                枅枎.断斐斸 & 枅枎.旤斐方 & 枅枎.旪斐斺 & 枅枎.旅斐斻 & 枅枎.斷斐於 & 枅枎.斑斐施 & _
                枅枎.斪斐斾 & 枅枎.斡斐斿 & 枅枎.旑斐旀 & 枅枎.旳斐旁 & 枅枎.新斐旂 & 枅枎.斩斐旃 & _
                枅枎.旨斐旄 & 枅枎.斝斐旅 & 枅枎.旉斐旆 & 枅枎.旍斐旇 & 枅枎.旎斐旈 & 枅枎.旖斐旉 & _
                枅枎.旦斐旊 & 枅枎.斚斐旋 & .Name & 枅枎.斸斐旌 & 枅枎.旣斐旍 & 枅枎.斫斐旎 & _
                枅枎.旔斐族 & 枅枎.斸斐旐 & 枅枎.旤斐旑 & 枅枎.於斐旒 & .Size
        End With
        דיאלוג_גופן.Font = My.Settings.גופן_תוצאות
    End Sub
End Class
