''' <summary>
''' Collects a birth date through three dependent combo boxes for year, month and day, then reports
''' which physical, emotional and intellectual cycle the user is in today, with a rating for each.
''' Choosing a year enables the month box, and choosing a month rebuilds the day list for that month
''' (for February, also for the chosen year). Focusing an earlier box clears the later ones, so a
''' day picked for another month or year is discarded. Button1_Click turns the three selections into
''' days lived and maps that count onto 23-, 28- and 33-day cycles. Button2_Click restores the
''' starting state, a timer keeps the current time in the status bar, and two handlers open an
''' external web page.
''' </summary>
Public Class Form1
#Region "通用程序"

    '退出程序
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        End
    End Sub
#End Region

    ''' <summary>
    ''' Focusing the year box discards any month and day choice, because February's day count
    ''' depends on the year. Setting Combo2.SelectedIndex to -1 can raise
    ''' Combo2_SelectedIndexChanged, which enables Combo3. The Enabled = False at the end must stay
    ''' after that assignment so the day box ends up disabled.
    ''' </summary>
    Private Sub Combo1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo1.GotFocus
        Combo2.SelectedIndex = -1
        Combo3.SelectedIndex = -1
        Combo2.Text = "选择月份"
        ' The month box stays usable if a year is already selected, so the user can pick the month
        ' again after re-entering the year box without changing the year.
        Combo2.Enabled = Combo1.SelectedIndex <> -1
        Combo3.Text = "选择日期"
        Combo3.Enabled = False
    End Sub

    ''' <summary>
    ''' Any change of year, including the first pick, unlocks the month box.
    ''' </summary>
    Private Sub Combo1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        Combo2.Enabled = True
    End Sub

    ''' <summary>
    ''' Focusing the month box drops the current day, because a new month may have fewer days. The
    ''' day box is re-enabled only when a month is already chosen, and its existing list stays in
    ''' place.
    ''' </summary>
    Private Sub Combo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo2.GotFocus
        Combo3.SelectedIndex = -1
        Combo3.Text = "选择日期"
        Combo3.Enabled = Combo2.SelectedIndex <> -1
    End Sub

    '月份选定后需要重新初始化可选择的日期，因为有的月份是31天，有的月份是30天,2月份则略微有些麻烦,而4年一闰是需要考虑的(为简单计，设置不考虑整百年为非闰年)

    Private Sub Combo2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo2.SelectedIndexChanged
        ' Indexes are zero-based, so index 0 is January and index 11 is December. Each branch
        ' clears the list first, which also drops any selected day, then fills it with 31, 30, 28
        ' or 29 entries. When the index is -1, as after a reset, no case matches and the list is
        ' left as it was.
        Select Case Combo2.SelectedIndex
            ' Indexes 0, 2, 4, 6, 7, 9 and 11 are January, March, May, July, August, October and
            ' December.
            Case 0, 2, 4, 6, 7, 9, 11 '月份有31天的时候
                Combo3.Items.Clear()
                Combo3.Text = "选择日期"
                Combo3.Items.Add("1日")
                Combo3.Items.Add("2日")
                Combo3.Items.Add("3日")
                Combo3.Items.Add("4日")
                Combo3.Items.Add("5日")
                Combo3.Items.Add("6日")
                Combo3.Items.Add("7日")
                Combo3.Items.Add("8日")
                Combo3.Items.Add("9日")
                Combo3.Items.Add("10日")
                Combo3.Items.Add("11日")
                Combo3.Items.Add("12日")
                Combo3.Items.Add("13日")
                Combo3.Items.Add("14日")
                Combo3.Items.Add("15日")
                Combo3.Items.Add("16日")
                Combo3.Items.Add("17日")
                Combo3.Items.Add("18日")
                Combo3.Items.Add("19日")
                Combo3.Items.Add("20日")
                Combo3.Items.Add("21日")
                Combo3.Items.Add("22日")
                Combo3.Items.Add("23日")
                Combo3.Items.Add("24日")
                Combo3.Items.Add("25日")
                Combo3.Items.Add("26日")
                Combo3.Items.Add("27日")
                Combo3.Items.Add("28日")
                Combo3.Items.Add("29日")
                Combo3.Items.Add("30日")
                Combo3.Items.Add("31日")
            ' Indexes 3, 5, 8 and 10 are April, June, September and November.
            Case 3, 5, 8, 10 '月份有30日的时候
                Combo3.Items.Clear()
                Combo3.Text = "选择日期"
                Combo3.Items.Add("1日")
                Combo3.Items.Add("2日")
                Combo3.Items.Add("3日")
                Combo3.Items.Add("4日")
                Combo3.Items.Add("5日")
                Combo3.Items.Add("6日")
                Combo3.Items.Add("7日")
                Combo3.Items.Add("8日")
                Combo3.Items.Add("9日")
                Combo3.Items.Add("10日")
                Combo3.Items.Add("11日")
                Combo3.Items.Add("12日")
                Combo3.Items.Add("13日")
                Combo3.Items.Add("14日")
                Combo3.Items.Add("15日")
                Combo3.Items.Add("16日")
                Combo3.Items.Add("17日")
                Combo3.Items.Add("18日")
                Combo3.Items.Add("19日")
                Combo3.Items.Add("20日")
                Combo3.Items.Add("21日")
                Combo3.Items.Add("22日")
                Combo3.Items.Add("23日")
                Combo3.Items.Add("24日")
                Combo3.Items.Add("25日")
                Combo3.Items.Add("26日")
                Combo3.Items.Add("27日")
                Combo3.Items.Add("28日")
                Combo3.Items.Add("29日")
                Combo3.Items.Add("30日")
            Case 1
                ' The year is rebuilt from the year box exactly as in Button1_Click. For example,
                ' year index 9 gives 2009 - 9 = 2000, and 2000 Mod 4 = 0, so the leap branch
                ' offers 29 days. Index 8 gives 2001 with remainder 1, so 28 days. With no year
                ' selected the index is -1, giving 2010, which is not divisible by 4.
                If (2009 - Combo1.SelectedIndex) Mod 4 <> 0 Then '普通年
                    Combo3.Items.Clear()
                    Combo3.Text = "选择日期"
                    Combo3.Items.Add("1日")
                    Combo3.Items.Add("2日")
                    Combo3.Items.Add("3日")
                    Combo3.Items.Add("4日")
                    Combo3.Items.Add("5日")
                    Combo3.Items.Add("6日")
                    Combo3.Items.Add("7日")
                    Combo3.Items.Add("8日")
                    Combo3.Items.Add("9日")
                    Combo3.Items.Add("10日")
                    Combo3.Items.Add("11日")
                    Combo3.Items.Add("12日")
                    Combo3.Items.Add("13日")
                    Combo3.Items.Add("14日")
                    Combo3.Items.Add("15日")
                    Combo3.Items.Add("16日")
                    Combo3.Items.Add("17日")
                    Combo3.Items.Add("18日")
                    Combo3.Items.Add("19日")
                    Combo3.Items.Add("20日")
                    Combo3.Items.Add("21日")
                    Combo3.Items.Add("22日")
                    Combo3.Items.Add("23日")
                    Combo3.Items.Add("24日")
                    Combo3.Items.Add("25日")
                    Combo3.Items.Add("26日")
                    Combo3.Items.Add("27日")
                    Combo3.Items.Add("28日")
                Else '闰年
                    Combo3.Items.Clear()
                    Combo3.Text = "选择日期"
                    Combo3.Items.Add("1日")
                    Combo3.Items.Add("2日")
                    Combo3.Items.Add("3日")
                    Combo3.Items.Add("4日")
                    Combo3.Items.Add("5日")
                    Combo3.Items.Add("6日")
                    Combo3.Items.Add("7日")
                    Combo3.Items.Add("8日")
                    Combo3.Items.Add("9日")
                    Combo3.Items.Add("10日")
                    Combo3.Items.Add("11日")
                    Combo3.Items.Add("12日")
                    Combo3.Items.Add("13日")
                    Combo3.Items.Add("14日")
                    Combo3.Items.Add("15日")
                    Combo3.Items.Add("16日")
                    Combo3.Items.Add("17日")
                    Combo3.Items.Add("18日")
                    Combo3.Items.Add("19日")
                    Combo3.Items.Add("20日")
                    Combo3.Items.Add("21日")
                    Combo3.Items.Add("22日")
                    Combo3.Items.Add("23日")
                    Combo3.Items.Add("24日")
                    Combo3.Items.Add("25日")
                    Combo3.Items.Add("26日")
                    Combo3.Items.Add("27日")
                    Combo3.Items.Add("28日")
                    Combo3.Items.Add("29日")
                End If
        End Select
        ' This runs on every selection change, including a reset to -1, so callers that want the
        ' day box disabled must set Enabled = False after changing the month index.
        Combo3.Enabled = True
    End Sub

    ''' <summary>
    ''' Checks that all three boxes have a selection, then derives days lived and the three cycle
    ''' ratings and writes the results into Label2, Label3, Label5 and Label7. If the check fails,
    ''' only the warning is shown and the labels are untouched.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '录入信息后，开始分析
        Dim YYYY, MM, DD, daysLived As Integer
        Dim birthDate As Date
        Dim intellectualLevel, physicalLevel, emotionalLevel As String
        '计算用户已生过多少天（用于计算所处的周期需要用到)
        YYYY = 2009 - Combo1.SelectedIndex
        ' Zero-based indexes become 1-based month and day numbers; for example, month index 1 is
        ' February.
        MM = Combo2.SelectedIndex + 1
        DD = Combo3.SelectedIndex + 1
        intellectualLevel = 0
        emotionalLevel = 0
        physicalLevel = 0
        ' This check runs after the values above are computed, so YYYY, MM and DD may come from -1
        ' indexes, but they are only used inside the Else branch.
        If Combo1.SelectedIndex = -1 Or Combo2.SelectedIndex = -1 Or Combo3.SelectedIndex = -1 Then
            MsgBox("请将您的阳历出生日期选择完整！", MsgBoxStyle.Exclamation, "错误提示")

        Else
            ' The date is parsed from the three boxes' displayed texts joined together, so the
            ' item texts of all three boxes must form a string that CDate accepts under the
            ' current culture.
            birthDate = CDate(Combo1.Text & Combo2.Text & Combo3.Text)
            ' DateDiff with "d" counts calendar days from birth to now, so a birth date of today
            ' gives 0.
            daysLived = DateDiff("d", birthDate, Date.Now) '计算天数
            '出生日期综合信息
            Label2.Text = "zalralin：Hi，您好！您的生日为：" & YYYY & "年" & MM & "月" & DD & "日 您已经出生了：" & daysLived & "天"
            '开始分析各类节律情况
            '体力--------------------------------------------------------
            If daysLived Mod 23 >= 0 And daysLived Mod 23 < 1.4375 Then
                ' The 23-day cycle is split into bands measured in sixteenths of the period (23 /
                ' 16 = 1.4375): a half-band of one sixteenth at the start, seven bands of two
                ' sixteenths, and a final half-band. Because daysLived is an Integer, its
                ' remainder is a whole number from 0 to 22, and every inner boundary is
                ' fractional, so each day lands in exactly one band. For example, 50 days lived
                ' gives 50 Mod 23 = 4, which falls between 1.4375 and 4.3125.
                physicalLevel = "良好    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 23 > 1.4375 And daysLived Mod 23 < 4.3125 Then
                physicalLevel = "优良    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 23 > 4.3125 And daysLived Mod 23 < 7.1875 Then
                physicalLevel = "充沛    变化趋势分析：不久将下滑"
            ElseIf daysLived Mod 23 > 7.1875 And daysLived Mod 23 < 10.0625 Then
                physicalLevel = "优良    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 23 > 10.0625 And daysLived Mod 23 < 12.9375 Then
                physicalLevel = "良好    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 23 > 12.9375 And daysLived Mod 23 < 15.8125 Then
                physicalLevel = "欠佳    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 23 > 15.8125 And daysLived Mod 23 < 18.6875 Then
                physicalLevel = "虚弱    变化趋势分析：不久将提高"
            ElseIf daysLived Mod 23 > 18.6875 And daysLived Mod 23 < 21.5625 Then
                physicalLevel = "欠佳    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 23 > 21.5625 And daysLived Mod 23 <= 23 Then
                physicalLevel = "良好    变化趋势分析：不断提高中"
            End If
            ' Int(daysLived / 23 + 1) gives the 1-based cycle number: 50 / 23 = 2.17, plus 1 is
            ' 3.17, so the third cycle.
            Label3.Text = "您当前正处于第 " & Int(daysLived / 23 + 1) & " 个体力周期中（每 23 天为一个体力周期）" & vbCrLf & vbCrLf & "您今天的体力状况评价等级为：" & physicalLevel

            '情绪--------------------------------------------------------
            If daysLived Mod 28 >= 0 And daysLived Mod 28 < 1.75 Then
                ' Same band layout as the physical cycle, with 28 / 16 = 1.75 as the unit. For
                ' example, 50 Mod 28 = 22 lies between 19.25 and 22.75, the low point rated as
                ' about to rise.
                emotionalLevel = "良好    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 28 > 1.75 And daysLived Mod 28 < 5.25 Then
                emotionalLevel = "优良    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 28 > 5.25 And daysLived Mod 28 < 8.75 Then
                emotionalLevel = "高涨    变化趋势分析：不久将下滑"
            ElseIf daysLived Mod 28 > 8.75 And daysLived Mod 28 < 12.25 Then
                emotionalLevel = "优良    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 28 > 12.25 And daysLived Mod 28 < 15.75 Then
                emotionalLevel = "良好    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 28 > 15.75 And daysLived Mod 28 < 19.25 Then
                emotionalLevel = "欠佳    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 28 > 19.25 And daysLived Mod 28 < 22.75 Then
                emotionalLevel = "低沉    变化趋势分析：不久将提高"
            ElseIf daysLived Mod 28 > 22.75 And daysLived Mod 28 < 26.25 Then
                emotionalLevel = "欠佳    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 28 > 26.25 And daysLived Mod 28 <= 28 Then
                emotionalLevel = "良好    变化趋势分析：不断提高中"
            End If

            ' For 50 days, 50 / 28 + 1 = 2.79, so the second emotional cycle.
            Label5.Text = "您当前正处于第 " & Int(daysLived / 28 + 1) & " 个情绪周期中（每 28 天为一个情绪周期）" & vbCrLf & vbCrLf & "您今天的情绪状况评价等级为：" & emotionalLevel

            '智力--------------------------------------------------------
            If daysLived Mod 33 >= 0 And daysLived Mod 33 < 2.0625 Then
                ' Same layout again, with 33 / 16 = 2.0625 as the unit; 50 Mod 33 = 17 lies
                ' between 14.4375 and 18.5625.
                intellectualLevel = "良好    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 33 > 2.0625 And daysLived Mod 33 < 6.1875 Then
                intellectualLevel = "优良    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 33 > 6.1875 And daysLived Mod 33 < 10.3125 Then
                intellectualLevel = "聪慧    变化趋势分析：不久将下滑"
            ElseIf daysLived Mod 33 > 10.3125 And daysLived Mod 33 < 14.4375 Then
                intellectualLevel = "聪慧    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 33 > 14.4375 And daysLived Mod 33 < 18.5625 Then
                intellectualLevel = "良好    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 33 > 18.5625 And daysLived Mod 33 < 22.6875 Then
                intellectualLevel = "欠佳    变化趋势分析：不断下滑中"
            ElseIf daysLived Mod 33 > 22.6875 And daysLived Mod 33 < 26.8125 Then
                intellectualLevel = "迟钝    变化趋势分析：不久将提高"
            ElseIf daysLived Mod 33 > 26.8125 And daysLived Mod 33 < 30.9375 Then
                intellectualLevel = "欠佳    变化趋势分析：不断提高中"
            ElseIf daysLived Mod 33 > 30.9375 And daysLived Mod 33 <= 33 Then
                intellectualLevel = "良好    变化趋势分析：不断提高中"
            End If

            ' For 50 days, 50 / 33 + 1 = 2.52, giving the second intellectual cycle.
            Label7.Text = "您当前正处于第 " & Int(daysLived / 33 + 1) & " 个智力周期中（每 33 天为一个智力周期）" & vbCrLf & vbCrLf & "您今天的智力状况评价等级为：" & intellectualLevel

        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Shell starts explorer.exe with a web address as its argument, so the page opens outside
        ' this program; ToolStripStatusLabel3_Click runs the same command.
        Shell("explorer.exe http://www.biorhythm-tool.example")

    End Sub

    ''' <summary>
    ''' Returns the form to its starting state. Setting the year and month indexes to -1 can fire
    ''' their SelectedIndexChanged handlers, which enable the month and day boxes, so the two
    ''' Enabled = False lines must come after those assignments.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Combo1.SelectedIndex = -1
        Combo2.SelectedIndex = -1
        Combo3.SelectedIndex = -1
        Combo1.Text = "选择年份"
        Combo2.Text = "选择月份"
        Combo3.Text = "选择日期"
        Combo2.Enabled = False
        Combo3.Enabled = False

        Label2.Text = "温馨提示：录入信息后，点击""节律分析""按钮即可查看分析结果！！"
        Label3.Text = "您了解自己近日的体力状况吗？点击""节律分析""按钮马上知道……"
        Label5.Text = "您了解自己近日的情绪状况吗？点击""节律分析""按钮马上知道……"
        Label7.Text = "您了解自己近日的智力状况吗？点击""节律分析""按钮马上知道……"

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Now is joined in the current culture's default date and time format, and the label
        ' refreshes on each tick at the timer's configured interval.
        ToolStripStatusLabel4.Text = "当前时间为：" & Now
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The timer is switched on once the form has loaded, so the status bar clock starts
        ' updating from here.
        Timer1.Enabled = True

    End Sub

    Private Sub ToolStripStatusLabel3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel3.Click
        Shell("explorer.exe http://www.biorhythm-tool.example")
    End Sub
End Class
