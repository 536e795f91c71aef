''' <summary>
''' A settings window for choosing the font stored in My.Settings.גופן_תוצאות. On load, the label
''' shows the saved font's name and size, and the font dialog is seeded with that font. Picking a
''' font updates only the label and the dialog, while the confirm button writes the dialog's font to
''' settings, saves it, and passes it on to Module1.SharedData. The dialog's Font is the state
''' shared between picking and confirming, so a font that is picked but not confirmed is never
''' saved.
''' </summary>
Public Class חלון_הגדרות
    Private Sub לחצן_בחר_גופן_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles לחצן_בחר_גופן.Click
        ' Cancelling the picker leaves the label and font unchanged; the picker may change its font
        ' while the user browses, so the confirmed one is put back.
        Dim confirmedFont As Font = דיאלוג_גופן.Font
        If דיאלוג_גופן.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The label text joins HebrewChars pieces with the chosen font's Name and Size, which
            ' keeps the same layout as the load handler.
            With דיאלוג_גופן.Font
                תווית_גופן.Text = HebrewChars.He6 & HebrewChars.Gimel5 & HebrewChars.Vav3 & HebrewChars.Pe3 & HebrewChars.FinalNun4 & HebrewChars.Space13 & _
                    HebrewChars.He4 & HebrewChars.Nun1 & HebrewChars.Bet1 & HebrewChars.Het1 & HebrewChars.Resh2 & HebrewChars.Space10 & _
                    HebrewChars.He5 & HebrewChars.Vav7 & HebrewChars.Alef1 & HebrewChars.Colon3 & HebrewChars.Space6 & HebrewChars.Shin1 & _
                    HebrewChars.FinalMem1 & HebrewChars.Space14 & HebrewChars.Gimel2 & HebrewChars.Vav8 & HebrewChars.Pe2 & HebrewChars.FinalNun1 & _
                    HebrewChars.Colon1 & HebrewChars.Space4 & .Name & HebrewChars.Space5 & HebrewChars.Gimel3 & HebrewChars.Vav6 & _
                    HebrewChars.Dalet1 & HebrewChars.Lamed2 & HebrewChars.Colon2 & HebrewChars.Space12 & .Size
            End With
        Else
            דיאלוג_גופן.Font = confirmedFont
        End If
    End Sub
    Private Sub לחצן_אישור_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles לחצן_אישור.Click
        ' Whatever font the dialog holds gets saved, so confirming without picking anything
        ' rewrites the font that was seeded at load.
        My.Settings.גופן_תוצאות = דיאלוג_גופן.Font
        My.Settings.Save()
        ' When SharedData is Nothing, the font is still saved, and only the live update is
        ' skipped.
        If Module1.SharedData IsNot Nothing Then
            Module1.SharedData.Font = My.Settings.גופן_תוצאות
        End If
    End Sub
    '    form load
    Private Sub חלון_הגדרות_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seeding the dialog at the end of this handler is what lets both the cancel restore and a
        ' confirm without picking fall back to the stored font.
        With My.Settings.גופן_תוצאות
            תווית_גופן.Text = HebrewChars.He1 & HebrewChars.Gimel1 & HebrewChars.Vav1 & HebrewChars.Pe1 & HebrewChars.FinalNun2 & HebrewChars.Space11 & _
                HebrewChars.He3 & HebrewChars.Nun2 & HebrewChars.Bet2 & HebrewChars.Het2 & HebrewChars.Resh1 & HebrewChars.Space1 & _
                HebrewChars.He2 & HebrewChars.Vav2 & HebrewChars.Alef2 & HebrewChars.Colon6 & HebrewChars.Space7 & HebrewChars.Shin2 & _
                HebrewChars.FinalMem2 & HebrewChars.Space3 & HebrewChars.Gimel4 & HebrewChars.Vav5 & HebrewChars.Pe4 & HebrewChars.FinalNun3 & _
                HebrewChars.Colon5 & HebrewChars.Space2 & .Name & HebrewChars.Space8 & HebrewChars.Gimel6 & HebrewChars.Vav4 & _
                HebrewChars.Dalet2 & HebrewChars.Lamed1 & HebrewChars.Colon4 & HebrewChars.Space9 & .Size
        End With
        דיאלוג_גופן.Font = My.Settings.גופן_תוצאות
    End Sub
End Class
