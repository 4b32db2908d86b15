' Fills the setpoint and control-word source drop-downs on the converter setup form to suit the
' converter type held in Type_of_FC, and for one type also adjusts parameters on the connected
' unit. Types 2 and 5 each empty six setpoint boxes together and refill them with 23 numbered
' entries, then empty and refill the two control-word source boxes. Type 5 first reads parameter
' 560 and uses the result to decide whether its write to parameter 424 is wrapped in two writes to
' 560. Each IW box and its partner get the same list, and every entry's number prefix equals its
' list index.
Imports System.Threading.Thread
Imports Microsoft.VisualBasic.Interaction



Partial Public Class frm_WelletraTool
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any Type_of_FC value other than 2 or 5 leaves every list and the device untouched, since
    ''' neither test has an Else. The lists are rebuilt from scratch on each call, so calling again
    ''' with the same type yields the same lists, provided the paired boxes still hold equal item
    ''' counts. The two If blocks are separate tests rather than an ElseIf chain, so a type-2 run
    ''' still evaluates the type-5 test afterwards.
    ''' </summary>
    Private Sub Type_of_FC_Changed() 'occurs when the Ini is doing the setup
        
        ' In this list, positions 11, 12 and 15 carry torque limits and ramp time, and position 02
        ' is reserved. The type 5 list below differs at exactly those positions, so the same
        ' selected index names a different item depending on the active type.
        If (Type_of_FC = 2) Then 'Active Front End from Rexroth V2
            ' Only the first box's count drives the loop, while each pass removes item 0 from all
            ' six boxes. This relies on the six boxes holding the same number of items. If one
            ' holds fewer, RemoveAt(0) on it throws ArgumentOutOfRangeException partway through.
            ' If one holds more, its extra items survive and end up after the 23 new ones. When
            ' the first box is already empty, the loop body never runs.
            Do While (cb_IW_Bus_Setpoint1.Items.Count > 0) 'must be cleared
                cb_IW_Bus_Setpoint1.Items.RemoveAt(0)
                cb_BusSetPoint_1.Items.RemoveAt(0)
                cb_IW_Bus_Setpoint2.Items.RemoveAt(0)
                cb_BusSetPoint_2.Items.RemoveAt(0)
                cb_IW_Bus_Setpoint3.Items.RemoveAt(0)
                cb_BusSetPoint_3.Items.RemoveAt(0)
            Loop
            ' Each Insert at index 0 pushes earlier entries down by one, so entries are added from
            ' 22 down to 00 to end up in ascending order. Trace: "22-…" goes in at 0, then "21-…"
            ' takes 0 and moves 22 to 1. After all 23 inserts, "00-Off" sits at index 0 and "22-…"
            ' at index 22. That keeps SelectedIndex equal to the number prefix, and adding or
            ' dropping a line breaks that match.
            cb_IW_Bus_Setpoint1.Items.Insert(0, "22-Setpoint Position High Word")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "20-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "19-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "18-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "17-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "16-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "15-Ramp Time")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "14-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "13-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "12-Torque Limit (Stop)")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "11-Torque Limit (Cont)")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "10-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "09-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "08-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "07-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "06-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "05-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "04-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "03-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "02-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "01-Setpoint Frequency")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "00-Off")
            ' The partner box gets the identical 23 entries in the same order. Both must be edited
            ' together, or their indexes stop lining up and the clearing loop's equal-count
            ' assumption fails on the next call.
            cb_BusSetPoint_1.Items.Insert(0, "22-Setpoint Position High Word")
            cb_BusSetPoint_1.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_BusSetPoint_1.Items.Insert(0, "20-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "19-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "18-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "17-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "16-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "15-Ramp Time")
            cb_BusSetPoint_1.Items.Insert(0, "14-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "13-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "12-Torque Limit (Stop)")
            cb_BusSetPoint_1.Items.Insert(0, "11-Torque Limit (Cont)")
            cb_BusSetPoint_1.Items.Insert(0, "10-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "09-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "08-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "07-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "06-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "05-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "04-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "03-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "02-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "01-Setpoint Frequency")
            cb_BusSetPoint_1.Items.Insert(0, "00-Off")

            ' Second setpoint pair, filled with the same type-2 list as the first pair and in the
            ' same reverse order.
            cb_IW_Bus_Setpoint2.Items.Insert(0, "22-Setpoint Position High Word")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "20-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "19-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "18-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "17-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "16-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "15-Ramp Time")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "14-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "13-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "12-Torque Limit (Stop)")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "11-Torque Limit (Cont)")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "10-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "09-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "08-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "07-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "06-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "05-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "04-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "03-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "02-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "01-Setpoint Frequency")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "00-Off")
            cb_BusSetPoint_2.Items.Insert(0, "22-Setpoint Position High Word")
            cb_BusSetPoint_2.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_BusSetPoint_2.Items.Insert(0, "20-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "19-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "18-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "17-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "16-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "15-Ramp Time")
            cb_BusSetPoint_2.Items.Insert(0, "14-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "13-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "12-Torque Limit (Stop)")
            cb_BusSetPoint_2.Items.Insert(0, "11-Torque Limit (Cont)")
            cb_BusSetPoint_2.Items.Insert(0, "10-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "09-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "08-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "07-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "06-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "05-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "04-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "03-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "02-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "01-Setpoint Frequency")
            cb_BusSetPoint_2.Items.Insert(0, "00-Off")

            ' Third setpoint pair, again given the type-2 list, so all six boxes end with 23 items
            ' each and match for the next clearing loop.
            cb_IW_Bus_Setpoint3.Items.Insert(0, "22-Setpoint Position High Word")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "20-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "19-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "18-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "17-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "16-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "15-Ramp Time")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "14-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "13-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "12-Torque Limit (Stop)")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "11-Torque Limit (Cont)")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "10-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "09-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "08-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "07-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "06-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "05-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "04-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "03-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "02-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "01-Setpoint Frequency")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "00-Off")
            cb_BusSetPoint_3.Items.Insert(0, "22-Setpoint Position High Word")
            cb_BusSetPoint_3.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_BusSetPoint_3.Items.Insert(0, "20-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "19-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "18-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "17-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "16-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "15-Ramp Time")
            cb_BusSetPoint_3.Items.Insert(0, "14-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "13-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "12-Torque Limit (Stop)")
            cb_BusSetPoint_3.Items.Insert(0, "11-Torque Limit (Cont)")
            cb_BusSetPoint_3.Items.Insert(0, "10-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "09-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "08-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "07-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "06-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "05-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "04-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "03-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "02-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "01-Setpoint Frequency")
            cb_BusSetPoint_3.Items.Insert(0, "00-Off")

            ' Same lockstep clearing, now for the two control-word source boxes. The IW box's
            ' count drives the loop, so the partner must hold the same number of items. If it
            ' holds fewer, RemoveAt(0) throws; if it holds more, its leftovers remain after the
            ' new entries.
            Do While (cb_IW_Source_Controlword.Items.Count > 0) 'must be cleared
                cb_IW_Source_Controlword.Items.RemoveAt(0)
                cb_Source_Controlword.Items.RemoveAt(0)
            Loop
            ' Five entries, 0 to 4, are inserted in reverse for the same reason as the setpoint
            ' lists, leaving each index equal to its prefix. Only 1 and 3 name a source here; the
            ' rest are reserved.
            cb_IW_Source_Controlword.Items.Insert(0, "4-Reserved")
            cb_IW_Source_Controlword.Items.Insert(0, "3-Systembus")
            cb_IW_Source_Controlword.Items.Insert(0, "2-Reserved")
            cb_IW_Source_Controlword.Items.Insert(0, "1-Cont.Terminals(Hardware)")
            cb_IW_Source_Controlword.Items.Insert(0, "0-Reserved")
            cb_Source_Controlword.Items.Insert(0, "4-Reserved")
            cb_Source_Controlword.Items.Insert(0, "3-Systembus")
            cb_Source_Controlword.Items.Insert(0, "2-Reserved")
            cb_Source_Controlword.Items.Insert(0, "1-Cont.Terminals(Hardware)")
            cb_Source_Controlword.Items.Insert(0, "0-Reserved")
        End If

        ' Unlike type 2, this branch talks to the connected unit before touching any list. If a
        ' read or write call throws, the lists keep their previous contents.
        If (Type_of_FC = 5) Then 'Ethernet FC
            ' The read result is expected to land in txt_IW_ParA_SpeicherMode.Text, since the next
            ' test reads that property straight after the call. The text box therefore doubles as
            ' the holding place for the value of parameter 560.
            ReadParameterDW(560, 0, 1, txt_IW_ParA_SpeicherMode.Text) 'Check Remote Parameter Access
        
            ' Comparing the Text string with the Double 0.0 makes Visual Basic convert the text to
            ' Double under its loose conversion rules. So "0" and "0.0" both count as zero, and
            ' any other number takes the Else branch. Text that cannot be parsed as a number
            ' throws InvalidCastException, and nothing after it runs.
            If (txt_IW_ParA_SpeicherMode.Text = 0.0) Then
                ' When 560 reads zero, it is set to 1, then 424 is written, then 560 goes back to
                ' 0. The order matters: the write to 424 happens only while 560 is 1, and the
                ' final write returns 560 to the value it had when read.
                WriteParameterW(560, 0, 0, 1)
                WriteParameterW(424, 0, 0, "0D")
                WriteParameterW(560, 0, 0, 0)
            Else
                ' The same value is sent to 424 as in the zero case, but 560 is left alone because
                ' it already reads non-zero. Either way, 424 receives identical content.
                WriteParameterW(424, 0, 0, "0D")
            End If

            ' This is the same six-box lockstep clearing as in the type-2 branch. It carries the
            ' same requirement that all six boxes hold equal item counts, which holds after a
            ' type-2 run because that run leaves 23 in each.
            Do While (cb_IW_Bus_Setpoint1.Items.Count > 0) 'must be cleared
                cb_IW_Bus_Setpoint1.Items.RemoveAt(0)
                cb_BusSetPoint_1.Items.RemoveAt(0)
                cb_IW_Bus_Setpoint2.Items.RemoveAt(0)
                cb_BusSetPoint_2.Items.RemoveAt(0)
                cb_IW_Bus_Setpoint3.Items.RemoveAt(0)
                cb_BusSetPoint_3.Items.RemoveAt(0)
            Loop
            ' This list keeps the 00, 01, 21 and 22 meanings of the type-2 list. It moves the
            ' continuous torque limit to 02 and marks 11, 12 and 15 as reserved. The reverse-order
            ' inserts again leave each entry at the index given by its prefix.
            cb_IW_Bus_Setpoint1.Items.Insert(0, "22-Setpoint Position High Word")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "20-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "19-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "18-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "17-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "16-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "15-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "14-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "13-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "12-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "11-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "10-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "09-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "08-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "07-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "06-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "05-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "04-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "03-Reserved")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "02-Torque Limit (Cont)")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "01-Setpoint Frequency")
            cb_IW_Bus_Setpoint1.Items.Insert(0, "00-Off")
            ' Partner of the first Ethernet setpoint box, given the identical list so both boxes
            ' share one index scheme.
            cb_BusSetPoint_1.Items.Insert(0, "22-Setpoint Position High Word")
            cb_BusSetPoint_1.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_BusSetPoint_1.Items.Insert(0, "20-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "19-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "18-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "17-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "16-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "15-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "14-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "13-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "12-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "11-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "10-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "09-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "08-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "07-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "06-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "05-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "04-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "03-Reserved")
            cb_BusSetPoint_1.Items.Insert(0, "02-Torque Limit (Cont)")
            cb_BusSetPoint_1.Items.Insert(0, "01-Setpoint Frequency")
            cb_BusSetPoint_1.Items.Insert(0, "00-Off")

            ' Second pair, filled with the same Ethernet list in the same reverse order.
            cb_IW_Bus_Setpoint2.Items.Insert(0, "22-Setpoint Position High Word")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "20-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "19-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "18-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "17-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "16-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "15-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "14-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "13-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "12-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "11-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "10-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "09-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "08-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "07-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "06-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "05-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "04-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "03-Reserved")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "02-Torque Limit (Cont)")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "01-Setpoint Frequency")
            cb_IW_Bus_Setpoint2.Items.Insert(0, "00-Off")
            cb_BusSetPoint_2.Items.Insert(0, "22-Setpoint Position High Word")
            cb_BusSetPoint_2.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_BusSetPoint_2.Items.Insert(0, "20-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "19-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "18-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "17-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "16-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "15-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "14-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "13-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "12-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "11-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "10-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "09-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "08-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "07-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "06-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "05-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "04-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "03-Reserved")
            cb_BusSetPoint_2.Items.Insert(0, "02-Torque Limit (Cont)")
            cb_BusSetPoint_2.Items.Insert(0, "01-Setpoint Frequency")
            cb_BusSetPoint_2.Items.Insert(0, "00-Off")

            ' Third pair, same Ethernet list. All six boxes again end with 23 items, so the next
            ' call's clearing loop sees matching counts whichever type ran last.
            cb_IW_Bus_Setpoint3.Items.Insert(0, "22-Setpoint Position High Word")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "20-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "19-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "18-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "17-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "16-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "15-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "14-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "13-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "12-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "11-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "10-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "09-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "08-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "07-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "06-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "05-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "04-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "03-Reserved")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "02-Torque Limit (Cont)")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "01-Setpoint Frequency")
            cb_IW_Bus_Setpoint3.Items.Insert(0, "00-Off")
            cb_BusSetPoint_3.Items.Insert(0, "22-Setpoint Position High Word")
            cb_BusSetPoint_3.Items.Insert(0, "21-Setpoint Position Low Word")
            cb_BusSetPoint_3.Items.Insert(0, "20-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "19-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "18-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "17-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "16-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "15-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "14-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "13-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "12-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "11-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "10-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "09-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "08-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "07-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "06-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "05-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "04-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "03-Reserved")
            cb_BusSetPoint_3.Items.Insert(0, "02-Torque Limit (Cont)")
            cb_BusSetPoint_3.Items.Insert(0, "01-Setpoint Frequency")
            cb_BusSetPoint_3.Items.Insert(0, "00-Off")

            ' The control-word source boxes are cleared together again. A type-2 run leaves 5
            ' items in each and this branch leaves 9. The loop handles either count as long as
            ' both boxes match.
            Do While (cb_IW_Source_Controlword.Items.Count > 0) 'must be cleared
                cb_IW_Source_Controlword.Items.RemoveAt(0)
                cb_Source_Controlword.Items.RemoveAt(0)
            Loop
            ' Nine entries, 0 to 8, are inserted from 8 downward so each prefix matches its index.
            ' Compared with the type-2 list, 3 and 4 change meaning, and 5 to 8 exist only here.
            cb_IW_Source_Controlword.Items.Insert(0, "8-Ethernet Bus")
            cb_IW_Source_Controlword.Items.Insert(0, "7-DiviceNet Bus")
            cb_IW_Source_Controlword.Items.Insert(0, "6-CANopen Bus")
            cb_IW_Source_Controlword.Items.Insert(0, "5-InterBus")
            cb_IW_Source_Controlword.Items.Insert(0, "4-ProfiBus") 'index 4 in cb
            cb_IW_Source_Controlword.Items.Insert(0, "3-CAN Bus")
            cb_IW_Source_Controlword.Items.Insert(0, "2-Reserved")
            cb_IW_Source_Controlword.Items.Insert(0, "1-Cont.Terminals(Hardware)")
            cb_IW_Source_Controlword.Items.Insert(0, "0-Reserved") 'index0
            ' The partner box receives the same nine entries in the same order. This keeps both
            ' boxes aligned and equal in count for the next clearing loop.
            cb_Source_Controlword.Items.Insert(0, "8-Ethernet Bus")
            cb_Source_Controlword.Items.Insert(0, "7-DiviceNet Bus")
            cb_Source_Controlword.Items.Insert(0, "6-CANopen Bus")
            cb_Source_Controlword.Items.Insert(0, "5-InterBus")
            cb_Source_Controlword.Items.Insert(0, "4-ProfiBus") 'index 4 in cb
            cb_Source_Controlword.Items.Insert(0, "3-CAN Bus")
            cb_Source_Controlword.Items.Insert(0, "2-Reserved")
            cb_Source_Controlword.Items.Insert(0, "1-Cont.Terminals(Hardware)")
            cb_Source_Controlword.Items.Insert(0, "0-Reserved") 'index0
        End If

    End Sub

End Class
