' Highlights one date on the form across three groups of controls: a_1 to a_3 for the years 2013
' to 2015, m_1 to m_12 for the months and d_1 to d_31 for the days. In each group, the control
' matching the argument gets a dark red background with white text, and the others get Button1's
' current colors. comprobar_dia handles the three groups in separate Select Case blocks. It then
' joins the arguments into day/month/year text, parses it to work out the weekday, and writes a
' Spanish weekday name into dia_Semana. Last, it gives focus to n_tarj. The only state involved is
' the form's controls, the dia_sema field and Button1, whose colors define the plain look; the
' repainting happens before the parse, so an impossible date still recolors the groups.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports Newtonsoft.Json
Imports System.Globalization
Partial Public Class ASISTENCIAS
    Inherits Form

    ''' <summary>
    ''' The year, month and day arguments have no declared type, so each is an Object and is tested
    ''' against the text values in the Case lines below. There is no return value. The result is the
    ''' changed colors, the new dia_Semana text and the focus move. If the three values do not form
    ''' a real calendar date, the ParseExact near the end throws and the call stops there instead.
    ''' </summary>
    Public Sub comprobar_dia(ByVal ano, ByVal mes, ByVal dia)
        ' Year block: a_1, a_2 and a_3 stand for 2013, 2014 and 2015, so the control number is the
        ' year minus 2012. For example, "2015" gives 2015 − 2012 = 3, so a_3 is highlighted. A
        ' year such as "2016" matches no Case, so all three controls keep the colors an earlier
        ' call left. The method still goes on to the month and day blocks and to the parse.
        Select Case ano
            ' Each year case writes all three controls, not just the chosen one, because a
            ' previous call may have highlighted a different year. Without these resets, switching
            ' from 2013 to 2014 would leave both a_1 and a_2 dark red.
            Case "2013"
                ' The highlight is the fixed pair of a DarkRed background and White text. Both
                ' properties are set so the label stays readable on the dark fill, and the same
                ' pair is used in every group.
                a_1.BackColor = Color.DarkRed
                a_1.ForeColor = Color.White

                ' Unselected controls copy Button1's BackColor and ForeColor at the time of the
                ' call. The plain look therefore follows Button1: if its colors change elsewhere,
                ' the next call repaints the unselected year, month and day controls to match.
                a_2.BackColor = Button1.BackColor
                a_2.ForeColor = Button1.ForeColor

                a_3.BackColor = Button1.BackColor
                a_3.ForeColor = Button1.ForeColor

            ' For "2014", a_1 and a_3 get Button1's colors and a_2 alone gets the highlight, so at
            ' most one year control shows dark red once any year case has run.
            Case "2014"
                a_1.BackColor = Button1.BackColor
                a_1.ForeColor = Button1.ForeColor

                a_2.BackColor = Color.DarkRed
                a_2.ForeColor = Color.White

                a_3.BackColor = Button1.BackColor
                a_3.ForeColor = Button1.ForeColor

            ' For "2015" the highlight falls on the last control, a_3. Within this case each
            ' control is written exactly once, so the order of the three pairs does not change the
            ' result.
            Case "2015"
                a_1.BackColor = Button1.BackColor
                a_1.ForeColor = Button1.ForeColor

                a_2.BackColor = Button1.BackColor
                a_2.ForeColor = Button1.ForeColor

                a_3.BackColor = Color.DarkRed
                a_3.ForeColor = Color.White

        End Select
        ' Month block: m_1 to m_12 map one-to-one to months 1 to 12, so "7" highlights m_7 and
        ' resets the other eleven. The Case values are plain numbers without leading zeros. A
        ' string such as "07" matches none of them and leaves every month control as it was.
        Select Case mes
            ' January: m_1 is highlighted and m_2 to m_12 go back to Button1's colors. Every month
            ' case writes all twelve controls, so whatever month was shown before is cleared in
            ' the same pass and only the new month stays dark red.
            Case "1"
                m_1.BackColor = Color.DarkRed
                m_1.ForeColor = Color.White

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' February: only m_2 ends up dark red. None of 2013, 2014 or 2015 is a leap year, so a
            ' call with mes "2" and day 29, 30 or 31 still highlights m_2 and the day control, but
            ' then makes the parse at the end throw.
            Case "2"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Color.DarkRed
                m_2.ForeColor = Color.White

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor


            ' March: the highlight moves one step down in each month case, so case N puts the
            ' DarkRed pair on m_N. For example, 8/3/2013 highlights m_3 and later parses as a
            ' Friday, so dia_Semana reads "Viernes".
            Case "3"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Color.DarkRed
                m_3.ForeColor = Color.White

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' April has 30 days. A call such as dia "31", mes "4", ano "2014" still highlights m_4
            ' here and d_31 below, but the text "31/4/2014" is not a real date. The parse then
            ' throws before the weekday label changes.
            Case "4"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Color.DarkRed
                m_4.ForeColor = Color.White

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' May has 31 days, so every day control can form a valid date with m_5. For example,
            ' 31/5/2014 parses; counting on from Monday 5/5/2014 by 26 days gives a Saturday, so
            ' dia_Semana shows "Sabado".
            Case "5"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Color.DarkRed
                m_5.ForeColor = Color.White

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' June has 30 days. With m_6 highlighted, day 31 produces "31/6/…", which the parse
            ' rejects. Days 1 to 30 work; for example, 20/6/2014 is a Friday.
            Case "6"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Color.DarkRed
                m_6.ForeColor = Color.White

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' July: m_7 gets the highlight. For example, 27/7/2015 gives the text "27/7/2015",
            ' which the Monday-based count turns into 1, so the label reads "Lunes".
            Case "7"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Color.DarkRed
                m_7.ForeColor = Color.White

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' August: m_8 is highlighted and the other eleven month controls are reset. For
            ' example, 7/8/2014 falls on a Thursday, so Weekday returns 4 and the label shows
            ' "Jueves".
            Case "8"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Color.DarkRed
                m_8.ForeColor = Color.White

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' September has 30 days, so "31/9/…" fails in the parse. For example, 15/9/2013 is
            ' valid and is a Sunday, so the Monday-based count yields 7.
            Case "9"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Color.DarkRed
                m_9.ForeColor = Color.White

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' October: m_10 is highlighted. Because the Case values are text, "10" matches only
            ' this case and not "1". For example, 10/10/2015 parses to a Saturday.
            Case "10"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Color.DarkRed
                m_10.ForeColor = Color.White

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' November has 30 days, so day 31 with this month makes the parse throw. For example,
            ' 30/11/2014 is valid and is a Sunday, so the label becomes "Domingo".
            Case "11"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Color.DarkRed
                m_11.ForeColor = Color.White

                m_12.BackColor = Button1.BackColor
                m_12.ForeColor = Button1.ForeColor

            ' December is the last month case; a value such as "13" or "0" skips the whole month
            ' block and leaves all twelve month controls as before. For example, 25/12/2013
            ' highlights m_12 and resolves to a Wednesday.
            Case "12"
                m_1.BackColor = Button1.BackColor
                m_1.ForeColor = Button1.ForeColor

                m_2.BackColor = Button1.BackColor
                m_2.ForeColor = Button1.ForeColor

                m_3.BackColor = Button1.BackColor
                m_3.ForeColor = Button1.ForeColor

                m_4.BackColor = Button1.BackColor
                m_4.ForeColor = Button1.ForeColor

                m_5.BackColor = Button1.BackColor
                m_5.ForeColor = Button1.ForeColor

                m_6.BackColor = Button1.BackColor
                m_6.ForeColor = Button1.ForeColor

                m_7.BackColor = Button1.BackColor
                m_7.ForeColor = Button1.ForeColor

                m_8.BackColor = Button1.BackColor
                m_8.ForeColor = Button1.ForeColor

                m_9.BackColor = Button1.BackColor
                m_9.ForeColor = Button1.ForeColor

                m_10.BackColor = Button1.BackColor
                m_10.ForeColor = Button1.ForeColor

                m_11.BackColor = Button1.BackColor
                m_11.ForeColor = Button1.ForeColor

                m_12.BackColor = Color.DarkRed
                m_12.ForeColor = Color.White

        End Select

        ' Day block: d_1 to d_31 map to days 1 to 31, and each case writes all 31 controls so only
        ' the chosen day stays dark red. The block does not look at the month, so d_31 can be
        ' highlighted together with m_2. Whether the pair is a real date is only found out by the
        ' parse after this block.
        Select Case dia

            ' Day 1 is highlighted in place, before the 30 resets that follow, and none of those
            ' resets touches d_1. For example, 1/1/2013 ends with d_1, m_1 and a_1 dark red and
            ' then parses as a Tuesday.
            Case "1"
                d_1.BackColor = Color.DarkRed
                d_1.ForeColor = Color.White

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

            ' Day 2: d_1 is reset, d_2 is highlighted, then d_3 to d_31 are reset. For example,
            ' 2/1/2014 is a Thursday, so the label later reads "Jueves".
            Case "2"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Color.DarkRed
                d_2.ForeColor = Color.White

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

            ' Day 3 follows the same in-place pattern: the highlight sits at d_3's own spot in the
            ' list. For example, 3/1/2015 is a Saturday, so Weekday returns 6.
            Case "3"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Color.DarkRed
                d_3.ForeColor = Color.White

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

            ' Day 4: d_4 gets DarkRed and White, and every other day control gets Button1's
            ' colors. For example, 4/7/2014 gives "4/7/2014", which parses to a Friday.
            Case "4"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Color.DarkRed
                d_4.ForeColor = Color.White

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

            ' Day 5: d_5 is highlighted at its place in the list. For example, 5/4/2013 is a
            ' Friday; with mes "4" this also leaves m_4 dark red and the other months plain.
            Case "5"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Color.DarkRed
                d_5.ForeColor = Color.White

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

            ' Day 6: d_6 alone ends up highlighted. For example, 6/5/2014 comes one day after the
            ' Monday 5/5/2014, so the count gives 2 and "Martes".
            Case "6"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Color.DarkRed
                d_6.ForeColor = Color.White

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

            ' Day 7: d_7 is highlighted in place. For example, 7/8/2014 parses to a Thursday. Day
            ' 7 exists in every month, so this case never causes a parse failure by itself.
            Case "7"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Color.DarkRed
                d_7.ForeColor = Color.White

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

            ' Day 8 is the last case with the highlight placed inside the list. For example,
            ' 8/3/2013 is a Friday, so the label shows "Viernes".
            Case "8"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Color.DarkRed
                d_8.ForeColor = Color.White

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

            ' From day 9 on, each case first resets all 31 controls, including the chosen one, and
            ' then highlights the chosen control after the list. The final result is the same: one
            ' dark red day. For example, 9/9/2015 is a Wednesday.
            Case "9"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

                ' These two lines must stay after the d_9 reset above. The later assignment wins,
                ' so moving them earlier would leave d_9 with Button1's colors and no day
                ' highlighted.
                d_9.BackColor = Color.DarkRed
                d_9.ForeColor = Color.White
            ' Day 10: the string "10" is compared as a whole, so it does not match case "1". For
            ' example, 10/10/2015 parses to a Saturday, giving 6.
            Case "10"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

                ' The d_10 highlight comes after d_10 was set to Button1's colors in the list
                ' above. This pair has to stay last, or day 10 would not look selected.
                d_10.BackColor = Color.DarkRed
                d_10.ForeColor = Color.White
            ' Day 11: all 31 controls are reset, then d_11 is highlighted. For example, 11/11/2015
            ' is a Wednesday, so Weekday with a Monday start returns 3.
            Case "11"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' The d_11 highlight overwrites the reset of d_11 a few lines up. Keeping it after
                ' the list is what leaves exactly one day control dark red.
                d_11.BackColor = Color.DarkRed
                d_11.ForeColor = Color.White
            ' Day 12: for example, 12/5/2014 is a week after Monday 5/5/2014, so the count returns
            ' 1 again and the label reads "Lunes".
            Case "12"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' d_12 was just reset with the others. These two assignments restore its highlight
                ' and must remain after that reset.
                d_12.BackColor = Color.DarkRed
                d_12.ForeColor = Color.White
            ' Day 13: for example, 13/12/2013 gives "13/12/2013", which parses to a Friday. With
            ' mes "12", m_12 is also the only month highlighted.
            Case "13"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' The highlight for d_13 relies on running after d_13's reset above. Reversing the
                ' order would leave d_13 plain.
                d_13.BackColor = Color.DarkRed
                d_13.ForeColor = Color.White
            ' Day 14: for example, 14/2/2014 is valid even though the year is not a leap year, and
            ' it falls on a Friday.
            Case "14"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor

                ' d_14 is highlighted only after the full reset, so the final colors are DarkRed
                ' and White no matter what the list set first.
                d_14.BackColor = Color.DarkRed
                d_14.ForeColor = Color.White
            ' Day 15: for example, 15/9/2013 is a Sunday. Weekday counts from Monday, so it
            ' returns 7 and the label later reads "Domingo".
            Case "15"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' This pair overrides the reset of d_15 in the list above and has to stay after
                ' it.
                d_15.BackColor = Color.DarkRed
                d_15.ForeColor = Color.White
            ' Day 16: for example, 16/1/2015 is a Friday; January 1, 2015 is a Thursday and 15
            ' days later is one week plus one day.
            Case "16"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' The order matters here as well: d_16 is first set to Button1's colors with the
                ' rest and only then highlighted.
                d_16.BackColor = Color.DarkRed
                d_16.ForeColor = Color.White
            ' Day 17: for example, dia "17", mes "11", ano "2013" highlight d_17, m_11 and a_1,
            ' and the text "17/11/2013" parses to a Sunday.
            Case "17"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' The d_17 highlight is the last write to that control in this case, which is why
                ' it ends up dark red despite the reset above.
                d_17.BackColor = Color.DarkRed
                d_17.ForeColor = Color.White
            ' Day 18: for example, 18/4/2015 is a Saturday, so the count gives 6 and the label
            ' reads "Sabado".
            Case "18"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' d_18 was reset in the list, and these two lines then give it the highlight;
                ' moving them above the list would undo the selection.
                d_18.BackColor = Color.DarkRed
                d_18.ForeColor = Color.White
            ' Day 19: for example, 19/5/2014 is two weeks after Monday 5/5/2014, so it is also a
            ' Monday and the count is 1.
            Case "19"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' This pair must come after the reset of d_19 so the chosen day keeps the DarkRed
                ' and White look.
                d_19.BackColor = Color.DarkRed
                d_19.ForeColor = Color.White
            ' Day 20: for example, 20/6/2014 is day 171 of a year starting on a Wednesday, which
            ' works out to a Friday, giving 5.
            Case "20"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' The highlight of d_20 follows its reset above; the last assignment decides the
                ' color, so the order has to be kept.
                d_20.BackColor = Color.DarkRed
                d_20.ForeColor = Color.White
            ' Day 21: for example, 21/8/2013 is a Wednesday. With mes "8" and ano "2013", m_8 and
            ' a_1 are the other highlighted controls.
            Case "21"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' d_21 is highlighted after being reset with the other day controls; only this
                ' final pair leaves it selected.
                d_21.BackColor = Color.DarkRed
                d_21.ForeColor = Color.White
            ' Day 22: for example, 22/3/2014 falls on a Saturday, so Weekday with a Monday start
            ' returns 6.
            Case "22"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' These lines must follow the reset of d_22 in the list above, or the chosen day
                ' would end up with Button1's colors.
                d_22.BackColor = Color.DarkRed
                d_22.ForeColor = Color.White
            ' Day 23: for example, 23/10/2013 parses to a Wednesday, so the label later reads
            ' "Miercoles".
            Case "23"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' The highlight for d_23 is applied after the full reset, which guarantees that
                ' one day control is dark red when this case finishes.
                d_23.BackColor = Color.DarkRed
                d_23.ForeColor = Color.White
            ' Day 24: for example, 24/6/2013 is a Monday, so dia_sema becomes 1 and the label
            ' reads "Lunes".
            Case "24"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' d_24 was reset in the list; this pair overrides that and has to stay last in the
                ' case.
                d_24.BackColor = Color.DarkRed
                d_24.ForeColor = Color.White

            ' Day 25: for example, 25/12/2014 is a Thursday, one weekday later than 25/12/2013
            ' because 2014 follows a non-leap year.
            Case "25"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' This pair must come after d_25's reset, since the last assignment to a control's
                ' colors is the one that shows.
                d_25.BackColor = Color.DarkRed
                d_25.ForeColor = Color.White
            ' Day 26: for example, 26/1/2014 is a Sunday, so the count gives 7 and the label reads
            ' "Domingo".
            Case "26"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' d_26 gets its highlight only after being set to Button1's colors with the
                ' others; the order keeps exactly one day selected.
                d_26.BackColor = Color.DarkRed
                d_26.ForeColor = Color.White
            ' Day 27: for example, 27/7/2015 is a Monday. Day 27 exists in every month, so the day
            ' alone never makes the later parse fail.
            Case "27"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' The d_27 highlight overrides its reset above and must remain the final write to
                ' that control in this case.
                d_27.BackColor = Color.DarkRed
                d_27.ForeColor = Color.White
            ' Day 28: this is the last day that exists in every month of 2013 to 2015. For
            ' example, 28/2/2015 is valid and is a Saturday.
            Case "28"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' d_28 is highlighted after the list reset it, so these lines have to stay at the
                ' end of the case.
                d_28.BackColor = Color.DarkRed
                d_28.ForeColor = Color.White
            ' Day 29 is highlighted even when the month is February. In 2013, 2014 and 2015 the
            ' text "29/2/…" is not a real date, so such a call leaves d_29 and m_2 dark red and
            ' then throws in the parse.
            Case "29"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' This pair must follow the reset of d_29 in the list above, or day 29 would not
                ' appear selected.
                d_29.BackColor = Color.DarkRed
                d_29.ForeColor = Color.White
            ' Day 30: it fails in the parse only with month 2. For example, 30/11/2014 is valid
            ' and is a Sunday, while "30/2/2014" throws after the buttons are already repainted.
            Case "30"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' The highlight of d_30 comes after its reset; reversing the two would leave every
                ' day control with Button1's colors.
                d_30.BackColor = Color.DarkRed
                d_30.ForeColor = Color.White
            ' Day 31 is valid only with months 1, 3, 5, 7, 8, 10 and 12. For example, 31/12/2015
            ' parses to a Thursday, while 31/6/2015 throws after d_31 and m_6 have been
            ' highlighted.
            Case "31"
                d_1.BackColor = Button1.BackColor
                d_1.ForeColor = Button1.ForeColor

                d_2.BackColor = Button1.BackColor
                d_2.ForeColor = Button1.ForeColor

                d_3.BackColor = Button1.BackColor
                d_3.ForeColor = Button1.ForeColor

                d_4.BackColor = Button1.BackColor
                d_4.ForeColor = Button1.ForeColor

                d_5.BackColor = Button1.BackColor
                d_5.ForeColor = Button1.ForeColor

                d_6.BackColor = Button1.BackColor
                d_6.ForeColor = Button1.ForeColor

                d_7.BackColor = Button1.BackColor
                d_7.ForeColor = Button1.ForeColor

                d_8.BackColor = Button1.BackColor
                d_8.ForeColor = Button1.ForeColor

                d_9.BackColor = Button1.BackColor
                d_9.ForeColor = Button1.ForeColor

                d_10.BackColor = Button1.BackColor
                d_10.ForeColor = Button1.ForeColor

                d_11.BackColor = Button1.BackColor
                d_11.ForeColor = Button1.ForeColor

                d_12.BackColor = Button1.BackColor
                d_12.ForeColor = Button1.ForeColor

                d_13.BackColor = Button1.BackColor
                d_13.ForeColor = Button1.ForeColor

                d_14.BackColor = Button1.BackColor
                d_14.ForeColor = Button1.ForeColor

                d_15.BackColor = Button1.BackColor
                d_15.ForeColor = Button1.ForeColor

                d_16.BackColor = Button1.BackColor
                d_16.ForeColor = Button1.ForeColor

                d_17.BackColor = Button1.BackColor
                d_17.ForeColor = Button1.ForeColor

                d_18.BackColor = Button1.BackColor
                d_18.ForeColor = Button1.ForeColor

                d_19.BackColor = Button1.BackColor
                d_19.ForeColor = Button1.ForeColor

                d_20.BackColor = Button1.BackColor
                d_20.ForeColor = Button1.ForeColor

                d_21.BackColor = Button1.BackColor
                d_21.ForeColor = Button1.ForeColor

                d_22.BackColor = Button1.BackColor
                d_22.ForeColor = Button1.ForeColor

                d_23.BackColor = Button1.BackColor
                d_23.ForeColor = Button1.ForeColor

                d_24.BackColor = Button1.BackColor
                d_24.ForeColor = Button1.ForeColor

                d_25.BackColor = Button1.BackColor
                d_25.ForeColor = Button1.ForeColor

                d_26.BackColor = Button1.BackColor
                d_26.ForeColor = Button1.ForeColor

                d_27.BackColor = Button1.BackColor
                d_27.ForeColor = Button1.ForeColor

                d_28.BackColor = Button1.BackColor
                d_28.ForeColor = Button1.ForeColor

                d_29.BackColor = Button1.BackColor
                d_29.ForeColor = Button1.ForeColor

                d_30.BackColor = Button1.BackColor
                d_30.ForeColor = Button1.ForeColor

                d_31.BackColor = Button1.BackColor
                d_31.ForeColor = Button1.ForeColor
                ' d_31 is the last control in the list and is highlighted right after its own
                ' reset. These two lines must stay after that reset for the day to show as
                ' selected.
                d_31.BackColor = Color.DarkRed
                d_31.ForeColor = Color.White

        End Select

        Dim semana As String = ""

        ' Joining with & turns each argument into text, with the day first: dia "17", mes "11",
        ' ano "2013" give "17/11/2013". This order must match the "d/M/yyyy" pattern used in the
        ' parse below.
        semana = dia & "/" & mes & "/" & ano

        ' The text is always read in this day/month/year order, whatever the current culture, so
        ' "5/3/2014" is the 5th of March. A date that does not exist, such as "31/2/2014", makes
        ' the parse throw. In that case the button colors set above stay, dia_Semana keeps its
        ' old text and n_tarj does not get focus. Weekday with FirstDayOfWeek.Monday returns 1 to
        ' 7, counted from Monday.
        dia_sema = Weekday(Date.ParseExact(semana, "d/M/yyyy", CultureInfo.InvariantCulture), FirstDayOfWeek.Monday)

        ' The names below fit a week that starts on Monday: Monday gives 1 and Sunday gives 7.
        ' For example, 5/5/2014 is a Monday and shows "Lunes".
        Select Case dia_sema
            Case "0"
                dia_Semana.Text = "Domingo"
            ' For example, 12/5/2014 is a week after a known Monday, so the count is 1 and this
            ' case runs.
            Case "1"
                dia_Semana.Text = "Lunes"
            ' Tuesday gives 2. For example, 1/1/2013 parses to a Tuesday and shows "Martes".
            Case "2"
                dia_Semana.Text = "Martes"
            ' Wednesday gives 3. For example, 25/12/2013 is a Wednesday, so the label becomes
            ' "Miercoles".
            Case "3"
                dia_Semana.Text = "Miercoles"
            ' Thursday gives 4. For example, 31/12/2015 is a Thursday and shows "Jueves".
            Case "4"
                dia_Semana.Text = "Jueves"
            ' Friday gives 5. For example, 14/2/2014 is a Friday and shows "Viernes".
            Case "5"
                dia_Semana.Text = "Viernes"
            ' Saturday gives 6. For example, 10/10/2015 is a Saturday and shows "Sabado".
            Case "6"
                dia_Semana.Text = "Sabado"
            ' Sunday gives 7 with the Monday-based count. For example, 17/11/2013 ends up here and
            ' the label reads "Domingo".
            Case "7"
                dia_Semana.Text = "Domingo"
        End Select

        ' Focus moves only after the parse has succeeded and the weekday label is set. When the
        ' date text cannot be parsed, the exception skips this line and focus stays where it was.
        n_tarj.Focus()
    End Sub

End Class
