''' <summary>
''' Holds three rows of from, until and gain text boxes, and PutReadOnly locks or unlocks all nine
''' together and colours them to match; the public fonction, place and dates fields are not used by
''' the code shown here.
''' </summary>
Public Class ControlGroupbox

    Public fonction As Class_Data.Fonction
    Public place As Class_Data.Place
    Public dates As Class_Data.Dates

    ''' <summary>
    ''' Sets ReadOnly on each box from lRead, then paints it ClrReadOnly when locked or
    ''' ClrTxtBoxActiv when editable, so the colour follows the state just set.
    ''' </summary>
    Public Sub PutReadOnly(ByVal lRead As Boolean, ByVal ClrReadOnly As Color, ByVal ClrTxtBoxActiv As Color)

        ' All three rows share one setting, so a fourth row would need lines here and in both
        ' colour branches below.
        txt_from1.ReadOnly = lRead
        txt_from2.ReadOnly = lRead
        txt_from3.ReadOnly = lRead
        txt_until1.ReadOnly = lRead
        txt_until2.ReadOnly = lRead
        txt_until3.ReadOnly = lRead

        txt_gain1.ReadOnly = lRead
        txt_gain2.ReadOnly = lRead
        txt_gain3.ReadOnly = lRead

        If lRead Then   'Read only
            txt_from1.BackColor = ClrReadOnly
            txt_from2.BackColor = ClrReadOnly
            txt_from3.BackColor = ClrReadOnly
            txt_until1.BackColor = ClrReadOnly
            txt_until2.BackColor = ClrReadOnly
            txt_until3.BackColor = ClrReadOnly

            txt_gain1.BackColor = ClrReadOnly
            txt_gain2.BackColor = ClrReadOnly
            txt_gain3.BackColor = ClrReadOnly
        Else            'Pas en read only
            txt_from1.BackColor = ClrTxtBoxActiv
            txt_from2.BackColor = ClrTxtBoxActiv
            txt_from3.BackColor = ClrTxtBoxActiv
            txt_until1.BackColor = ClrTxtBoxActiv
            txt_until2.BackColor = ClrTxtBoxActiv
            txt_until3.BackColor = ClrTxtBoxActiv

            txt_gain1.BackColor = ClrTxtBoxActiv
            txt_gain2.BackColor = ClrTxtBoxActiv
            txt_gain3.BackColor = ClrTxtBoxActiv

        End If

    End Sub

End Class
