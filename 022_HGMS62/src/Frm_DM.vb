''' <summary>
''' Shows up to ten entries taken from the shared RealTimeData array, each as three labels inside
''' one of Panel20 to Panel29, and refreshes them on every Timer1 tick. Loading the form sets
''' NorleNix.Common.ComCmd.ReadMonitorData to True, sets Define_7200N.ReadModdataCount to 10, starts
''' the timer and runs one tick at once; closing the form sets the flag back to False. Each tick
''' first checks NorleNix.Common.ComData_Err, then uses RealTimeData(298) and RealTimeData(299) to
''' choose how many entries to show. Entry k, counted from 0, reads RealTimeData(238 + 3k) to
''' RealTimeData(240 + 3k) into Label(180 + 3k) to Label(182 + 3k) and enables Panel(20 + k), while
''' later entries show "- - -".
''' </summary>
Public Class Frm_DM

    ''' <summary>
    ''' The Handles clause, not the method name, ties this handler to this form's FormClosed event.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Resets the shared flag that the Load handler sets, so it does not stay True after this
        ' form has closed.
        NorleNix.Common.ComCmd.ReadMonitorData = False
    End Sub

    ''' <summary>
    ''' The order of the steps matters: language handling, then the shared settings, then the timer,
    ''' then one immediate tick.
    ''' </summary>
    Private Sub Frm_GenStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before any data is written, so language-dependent text would already be in place
        ' when the first tick fills the labels.
        Linguister()
        ' Set before the timer is enabled, so the flag is already True when the first tick reads
        ' RealTimeData.
        NorleNix.Common.ComCmd.ReadMonitorData = True
        ' The value 10 equals the number of entries this form can show, one for each of Panel20 to
        ' Panel29.
        Define_7200N.ReadModdataCount = 10
        ' Later ticks come at the timer's interval until the form closes.
        Timer1.Enabled = True
        ' Calls the tick handler directly, so the labels are filled as soon as the form loads
        ' rather than after the first interval. The handler never reads sender or e, so passing
        ' Nothing for both works.
        Timer1_Tick(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rebuilds the whole display from the current contents of RealTimeData on every call and keeps
    ''' nothing between ticks. Each branch must therefore set every one of the thirty labels, either
    ''' to a value or to "- - -", and every one of the ten panels.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' When NorleNix.Common.ComData_Err is True, all thirty labels are blanked and RealTimeData
        ' is not read at all.
        If NorleNix.Common.ComData_Err = True Then
            Label180.Text = "- - -"
            Label181.Text = "- - -"
            Label182.Text = "- - -"
            Label183.Text = "- - -"
            Label184.Text = "- - -"
            Label185.Text = "- - -"
            Label186.Text = "- - -"
            Label187.Text = "- - -"
            Label188.Text = "- - -"
            Label189.Text = "- - -"
            Label190.Text = "- - -"
            Label191.Text = "- - -"
            Label192.Text = "- - -"
            Label193.Text = "- - -"
            Label194.Text = "- - -"
            Label195.Text = "- - -"
            Label196.Text = "- - -"
            Label197.Text = "- - -"
            Label198.Text = "- - -"
            Label199.Text = "- - -"
            Label200.Text = "- - -"
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            ' Leaving here skips the count check, so during an error the panels keep whatever
            ' Enabled state the previous tick gave them.
            Exit Sub
        End If
        ' The zero case is taken only when both RealTimeData(298) and RealTimeData(299) are 0.
        ' Every later branch accepts either element, and ElseIf takes the first match counting up
        ' from 1. Example: 298 = 1 and 299 = 5 takes the "= 1" branch, so only one entry shows. If
        ' neither element holds a value from 1 to 10 and they are not both 0, for example 0 and
        ' 11, no branch runs, and the labels and panels keep what the last tick set.
        If RealTimeData(298) = 0 And RealTimeData(299) = 0 Then
            ' All ten panels are disabled. The labels get the same blank state as on the error
            ' path, but here the panels change as well.
            Panel20.Enabled = False
            Panel21.Enabled = False
            Panel22.Enabled = False
            Panel23.Enabled = False
            Panel24.Enabled = False
            Panel25.Enabled = False
            Panel26.Enabled = False
            Panel27.Enabled = False
            Panel28.Enabled = False
            Panel29.Enabled = False
            Label180.Text = "- - -"
            Label181.Text = "- - -"
            Label182.Text = "- - -"
            Label183.Text = "- - -"
            Label184.Text = "- - -"
            Label185.Text = "- - -"
            Label186.Text = "- - -"
            Label187.Text = "- - -"
            Label188.Text = "- - -"
            Label189.Text = "- - -"
            Label190.Text = "- - -"
            Label191.Text = "- - -"
            Label192.Text = "- - -"
            Label193.Text = "- - -"
            Label194.Text = "- - -"
            Label195.Text = "- - -"
            Label196.Text = "- - -"
            Label197.Text = "- - -"
            Label198.Text = "- - -"
            Label199.Text = "- - -"
            Label200.Text = "- - -"
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
        ElseIf RealTimeData(298) = 1 Or RealTimeData(299) = 1 Then
            ' Every branch sets all ten panels explicitly. If the count drops between ticks, the
            ' panels of entries no longer shown are disabled again.
            Panel20.Enabled = True
            Panel21.Enabled = False
            Panel22.Enabled = False
            Panel23.Enabled = False
            Panel24.Enabled = False
            Panel25.Enabled = False
            Panel26.Enabled = False
            Panel27.Enabled = False
            Panel28.Enabled = False
            Panel29.Enabled = False
            ' Blanking starts at the first label after the last entry shown, 180 + 3 × count, here
            ' 180 + 3 = 183. Text left from an earlier, larger count is therefore cleared.
            Label183.Text = "- - -"
            Label184.Text = "- - -"
            Label185.Text = "- - -"
            Label186.Text = "- - -"
            Label187.Text = "- - -"
            Label188.Text = "- - -"
            Label189.Text = "- - -"
            Label190.Text = "- - -"
            Label191.Text = "- - -"
            Label192.Text = "- - -"
            Label193.Text = "- - -"
            Label194.Text = "- - -"
            Label195.Text = "- - -"
            Label196.Text = "- - -"
            Label197.Text = "- - -"
            Label198.Text = "- - -"
            Label199.Text = "- - -"
            Label200.Text = "- - -"
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            ' The first label of an entry shows the result of NorleNix.SharedFun.CU16toUInt32
            ' called with two neighbouring elements, the higher index passed first. Every later
            ' entry repeats this with both indices 3 higher.
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            ' The third element of an entry is split in two: Mod 256 keeps the low byte, and
            ' integer division \ 256 gives the high byte in the next label. Example: 773 (hex
            ' 0305) shows 5 here and 3 in Label182.
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 2 Or RealTimeData(299) = 2 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = False
            Panel23.Enabled = False
            Panel24.Enabled = False
            Panel25.Enabled = False
            Panel26.Enabled = False
            Panel27.Enabled = False
            Panel28.Enabled = False
            Panel29.Enabled = False
            ' Blanking starts at 180 + 3 × 2 = 186, just past the second entry's labels.
            Label186.Text = "- - -"
            Label187.Text = "- - -"
            Label188.Text = "- - -"
            Label189.Text = "- - -"
            Label190.Text = "- - -"
            Label191.Text = "- - -"
            Label192.Text = "- - -"
            Label193.Text = "- - -"
            Label194.Text = "- - -"
            Label195.Text = "- - -"
            Label196.Text = "- - -"
            Label197.Text = "- - -"
            Label198.Text = "- - -"
            Label199.Text = "- - -"
            Label200.Text = "- - -"
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            ' Entry 1 is rewritten in every branch from 1 upward, so its labels always show the
            ' current tick's data whatever the count is.
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 3 Or RealTimeData(299) = 3 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = True
            Panel23.Enabled = False
            Panel24.Enabled = False
            Panel25.Enabled = False
            Panel26.Enabled = False
            Panel27.Enabled = False
            Panel28.Enabled = False
            Panel29.Enabled = False
            Label189.Text = "- - -"
            Label190.Text = "- - -"
            Label191.Text = "- - -"
            Label192.Text = "- - -"
            Label193.Text = "- - -"
            Label194.Text = "- - -"
            Label195.Text = "- - -"
            Label196.Text = "- - -"
            Label197.Text = "- - -"
            Label198.Text = "- - -"
            Label199.Text = "- - -"
            Label200.Text = "- - -"
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
            ' Entry 3 has k = 2, so its first index is 238 + 6 = 244. The call passes 245 and then
            ' 244, following the same higher-index-first order as entry 1.
            Label186.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(245), RealTimeData(244))
            Label187.Text = RealTimeData(246) Mod 256
            Label188.Text = RealTimeData(246) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 4 Or RealTimeData(299) = 4 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = True
            Panel23.Enabled = True
            Panel24.Enabled = False
            Panel25.Enabled = False
            Panel26.Enabled = False
            Panel27.Enabled = False
            Panel28.Enabled = False
            Panel29.Enabled = False
            Label192.Text = "- - -"
            Label193.Text = "- - -"
            Label194.Text = "- - -"
            Label195.Text = "- - -"
            Label196.Text = "- - -"
            Label197.Text = "- - -"
            Label198.Text = "- - -"
            Label199.Text = "- - -"
            Label200.Text = "- - -"
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
            Label186.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(245), RealTimeData(244))
            Label187.Text = RealTimeData(246) Mod 256
            Label188.Text = RealTimeData(246) \ 256 '故障代码次数
            Label189.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(248), RealTimeData(247))
            Label190.Text = RealTimeData(249) Mod 256
            Label191.Text = RealTimeData(249) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 5 Or RealTimeData(299) = 5 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = True
            Panel23.Enabled = True
            Panel24.Enabled = True
            Panel25.Enabled = False
            Panel26.Enabled = False
            Panel27.Enabled = False
            Panel28.Enabled = False
            Panel29.Enabled = False
            Label195.Text = "- - -"
            Label196.Text = "- - -"
            Label197.Text = "- - -"
            Label198.Text = "- - -"
            Label199.Text = "- - -"
            Label200.Text = "- - -"
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
            Label186.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(245), RealTimeData(244))
            Label187.Text = RealTimeData(246) Mod 256
            Label188.Text = RealTimeData(246) \ 256 '故障代码次数
            Label189.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(248), RealTimeData(247))
            Label190.Text = RealTimeData(249) Mod 256
            Label191.Text = RealTimeData(249) \ 256 '故障代码次数
            Label192.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(251), RealTimeData(250))
            Label193.Text = RealTimeData(252) Mod 256
            Label194.Text = RealTimeData(252) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 6 Or RealTimeData(299) = 6 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = True
            Panel23.Enabled = True
            Panel24.Enabled = True
            Panel25.Enabled = True
            Panel26.Enabled = False
            Panel27.Enabled = False
            Panel28.Enabled = False
            Panel29.Enabled = False
            Label198.Text = "- - -"
            Label199.Text = "- - -"
            Label200.Text = "- - -"
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
            Label186.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(245), RealTimeData(244))
            Label187.Text = RealTimeData(246) Mod 256
            Label188.Text = RealTimeData(246) \ 256 '故障代码次数
            Label189.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(248), RealTimeData(247))
            Label190.Text = RealTimeData(249) Mod 256
            Label191.Text = RealTimeData(249) \ 256 '故障代码次数
            Label192.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(251), RealTimeData(250))
            Label193.Text = RealTimeData(252) Mod 256
            Label194.Text = RealTimeData(252) \ 256 '故障代码次数
            Label195.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(254), RealTimeData(253))
            Label196.Text = RealTimeData(255) Mod 256
            Label197.Text = RealTimeData(255) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 7 Or RealTimeData(299) = 7 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = True
            Panel23.Enabled = True
            Panel24.Enabled = True
            Panel25.Enabled = True
            Panel26.Enabled = True
            Panel27.Enabled = False
            Panel28.Enabled = False
            Panel29.Enabled = False
            Label201.Text = "- - -"
            Label202.Text = "- - -"
            Label203.Text = "- - -"
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
            Label186.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(245), RealTimeData(244))
            Label187.Text = RealTimeData(246) Mod 256
            Label188.Text = RealTimeData(246) \ 256 '故障代码次数
            Label189.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(248), RealTimeData(247))
            Label190.Text = RealTimeData(249) Mod 256
            Label191.Text = RealTimeData(249) \ 256 '故障代码次数
            Label192.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(251), RealTimeData(250))
            Label193.Text = RealTimeData(252) Mod 256
            Label194.Text = RealTimeData(252) \ 256 '故障代码次数
            Label195.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(254), RealTimeData(253))
            Label196.Text = RealTimeData(255) Mod 256
            Label197.Text = RealTimeData(255) \ 256 '故障代码次数
            Label198.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(257), RealTimeData(256))
            Label199.Text = RealTimeData(258) Mod 256
            Label200.Text = RealTimeData(258) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 8 Or RealTimeData(299) = 8 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = True
            Panel23.Enabled = True
            Panel24.Enabled = True
            Panel25.Enabled = True
            Panel26.Enabled = True
            Panel27.Enabled = True
            Panel28.Enabled = False
            Panel29.Enabled = False
            Label204.Text = "- - -"
            Label205.Text = "- - -"
            Label206.Text = "- - -"
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
            Label186.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(245), RealTimeData(244))
            Label187.Text = RealTimeData(246) Mod 256
            Label188.Text = RealTimeData(246) \ 256 '故障代码次数
            Label189.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(248), RealTimeData(247))
            Label190.Text = RealTimeData(249) Mod 256
            Label191.Text = RealTimeData(249) \ 256 '故障代码次数
            Label192.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(251), RealTimeData(250))
            Label193.Text = RealTimeData(252) Mod 256
            Label194.Text = RealTimeData(252) \ 256 '故障代码次数
            Label195.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(254), RealTimeData(253))
            Label196.Text = RealTimeData(255) Mod 256
            Label197.Text = RealTimeData(255) \ 256 '故障代码次数
            Label198.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(257), RealTimeData(256))
            Label199.Text = RealTimeData(258) Mod 256
            Label200.Text = RealTimeData(258) \ 256 '故障代码次数
            Label201.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(260), RealTimeData(259))
            Label202.Text = RealTimeData(261) Mod 256
            Label203.Text = RealTimeData(261) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 9 Or RealTimeData(299) = 9 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = True
            Panel23.Enabled = True
            Panel24.Enabled = True
            Panel25.Enabled = True
            Panel26.Enabled = True
            Panel27.Enabled = True
            Panel28.Enabled = True
            Panel29.Enabled = False
            Label207.Text = "- - -"
            Label208.Text = "- - -"
            Label209.Text = "- - -"
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
            Label186.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(245), RealTimeData(244))
            Label187.Text = RealTimeData(246) Mod 256
            Label188.Text = RealTimeData(246) \ 256 '故障代码次数
            Label189.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(248), RealTimeData(247))
            Label190.Text = RealTimeData(249) Mod 256
            Label191.Text = RealTimeData(249) \ 256 '故障代码次数
            Label192.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(251), RealTimeData(250))
            Label193.Text = RealTimeData(252) Mod 256
            Label194.Text = RealTimeData(252) \ 256 '故障代码次数
            Label195.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(254), RealTimeData(253))
            Label196.Text = RealTimeData(255) Mod 256
            Label197.Text = RealTimeData(255) \ 256 '故障代码次数
            Label198.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(257), RealTimeData(256))
            Label199.Text = RealTimeData(258) Mod 256
            Label200.Text = RealTimeData(258) \ 256 '故障代码次数
            Label201.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(260), RealTimeData(259))
            Label202.Text = RealTimeData(261) Mod 256
            Label203.Text = RealTimeData(261) \ 256 '故障代码次数
            Label204.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(263), RealTimeData(262))
            Label205.Text = RealTimeData(264) Mod 256
            Label206.Text = RealTimeData(264) \ 256 '故障代码次数
        ElseIf RealTimeData(298) = 10 Or RealTimeData(299) = 10 Then
            Panel20.Enabled = True
            Panel21.Enabled = True
            Panel22.Enabled = True
            Panel23.Enabled = True
            Panel24.Enabled = True
            Panel25.Enabled = True
            Panel26.Enabled = True
            Panel27.Enabled = True
            Panel28.Enabled = True
            Panel29.Enabled = True
            Label180.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(239), RealTimeData(238))
            Label181.Text = RealTimeData(240) Mod 256
            Label182.Text = RealTimeData(240) \ 256 '故障代码次数
            Label183.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(242), RealTimeData(241))
            Label184.Text = RealTimeData(243) Mod 256
            Label185.Text = RealTimeData(243) \ 256 '故障代码次数
            Label186.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(245), RealTimeData(244))
            Label187.Text = RealTimeData(246) Mod 256
            Label188.Text = RealTimeData(246) \ 256 '故障代码次数
            Label189.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(248), RealTimeData(247))
            Label190.Text = RealTimeData(249) Mod 256
            Label191.Text = RealTimeData(249) \ 256 '故障代码次数
            Label192.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(251), RealTimeData(250))
            Label193.Text = RealTimeData(252) Mod 256
            Label194.Text = RealTimeData(252) \ 256 '故障代码次数
            Label195.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(254), RealTimeData(253))
            Label196.Text = RealTimeData(255) Mod 256
            Label197.Text = RealTimeData(255) \ 256 '故障代码次数
            Label198.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(257), RealTimeData(256))
            Label199.Text = RealTimeData(258) Mod 256
            Label200.Text = RealTimeData(258) \ 256 '故障代码次数
            Label201.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(260), RealTimeData(259))
            Label202.Text = RealTimeData(261) Mod 256
            Label203.Text = RealTimeData(261) \ 256 '故障代码次数
            Label204.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(263), RealTimeData(262))
            Label205.Text = RealTimeData(264) Mod 256
            Label206.Text = RealTimeData(264) \ 256 '故障代码次数
            ' The last entry has k = 9: its indices run from 238 + 27 = 265 to 267, and its labels
            ' from 180 + 27 = 207 to 209. These are the highest array index and label this form
            ' uses, and RealTimeData(268) to RealTimeData(297) are never read here.
            Label207.Text = NorleNix.SharedFun.CU16toUInt32(RealTimeData(266), RealTimeData(265))
            Label208.Text = RealTimeData(267) Mod 256
            Label209.Text = RealTimeData(267) \ 256 '故障代码次数
        End If
    End Sub

    ''' <summary>
    ''' Called once from the Load handler. It checks the shared NorleNix.Common.Language setting for
    ''' English or Russian, but the branch holds no statements, so no control text changes for any
    ''' language setting.
    ''' </summary>
    Private Sub Linguister()
        If NorleNix.Common.Language = NorleNix.Common._Language.English Or NorleNix.Common.Language = NorleNix.Common._Language.Russian Then

        End If
    End Sub


End Class
