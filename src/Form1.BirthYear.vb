' When a birth year is picked, the code keeps February's day list in step with leap years, reduces
' TM, TD and the chosen year to digit sums, and combines them into one number shown on
' lblFromBirth, with 11, 22 and 33 kept as master numbers. Other handlers show status bar hints
' while the pointer is over the three date combos, and hide result buttons and labels whenever a
' name box is edited. The handlers share form fields such as TM, TD, TY, BASEYEAR and
' myDisableAllNavKeys. The year handler writes TY before it reads it, while TM and TD are read as
' they stand.
#Region " Imports "
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Text.RegularExpressions
Imports System.Security.Cryptography
Imports System.Runtime.InteropServices
Imports ADODB
#End Region
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

#Region " Date "
#End Region
 
#Region " Date Changes "

    ''' <summary>
    ''' Runs on every year change. It first repairs the February day list, then sums digits in three
    ''' blocks, adds them, picks the label text, and finally hides the result controls so that
    ''' earlier results don't stay on screen.
    ''' </summary>
    Private Sub cboYears_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboYears.SelectedIndexChanged
        Dim TL As Long
        Dim TI As Integer
        Dim TZ As Long

        Me.lblFromBirth.ForeColor = Color.FromArgb(255, 128, 0)

        ' Only February, at index 1, has its day list rebuilt. TL keeps the day number before any
        ' Clear, because clearing the items drops the selection.
        If Me.cboMonths.SelectedIndex = 1 Then
            TL = Me.cboDays.SelectedIndex + 1
            ' This is the selected year only if the year list starts at BASEYEAR and counts up by
            ' one with no gaps.
            TI = Me.cboYears.SelectedIndex + BASEYEAR
            ' Leap years get 29 days; with BASEYEAR 1800, index 100 is 1900, which is not a leap
            ' year and gets 28.
            If Not Date.IsLeapYear(TI) Then
                ' The list is rebuilt only when it still has 29 entries, so picking one non-leap
                ' year after another leaves a 28-day list and its selection alone.
                If Me.cboDays.Items.Count = 29 Then
                    Me.cboDays.Items.Clear()
                    For TZ = 1 To 28 Step 1
                        Me.cboDays.Items.Add(TZ)
                    Next
                    ' Day 29 no longer exists, so it falls back to the last entry, 28 (index 27); any
                    ' other day is kept.
                    If TL = 29 Then
                        Me.cboDays.SelectedIndex = 27
                    Else
                        Me.cboDays.SelectedIndex = TL - 1
                    End If
                End If
            Else
                ' Moving from a non-leap year to a leap year adds day 29 back. Every old day from
                ' 1 to 28 still exists, so the old pick is restored at TL - 1; for example, day 15
                ' goes back to index 14.
                If Me.cboDays.Items.Count = 28 Then
                    Me.cboDays.Items.Clear()
                    For TZ = 1 To 29 Step 1
                        Me.cboDays.Items.Add(TZ)
                    Next
                    Me.cboDays.SelectedIndex = TL - 1
                End If
            End If
        End If

        ' If no day was selected, TL was 0, so a rebuild sets the index to -1. This step then
        ' selects day 1, so the day combo never stays empty.
        If Me.cboDays.SelectedIndex = -1 Then
            Me.cboDays.SelectedIndex = 0
        End If

        ' TY must be set here, before the year block below reads it as text.
        TY = Me.cboYears.SelectedItem
 
        '*** Month
        Dim numTo As Decimal
        ' Each block counts how often each digit from 1 to 9 occurs in the text and multiplies
        ' each count by its digit, which gives the digit sum; zeros add nothing. Each first Regex
        ' call is replaced by the IgnoreCase call, which finds the same matches because digits
        ' have no case. Each running value of numTo is overwritten, so only the full total at the
        ' end of the block counts.
        Dim strNum As String = CStr(TM)
        Dim Matches1 As MatchCollection = Regex.Matches(strNum, "1")
        Matches1 = Regex.Matches(strNum, "1", RegexOptions.IgnoreCase)
        numTo = Matches1.Count * 1
        Dim Matches2 As MatchCollection = Regex.Matches(strNum, "2")
        Matches2 = Regex.Matches(strNum, "2", RegexOptions.IgnoreCase)
        numTo = Matches2.Count * 2
        Dim Matches3 As MatchCollection = Regex.Matches(strNum, "3")
        Matches3 = Regex.Matches(strNum, "3", RegexOptions.IgnoreCase)
        numTo = Matches3.Count * 3
        Dim Matches4 As MatchCollection = Regex.Matches(strNum, "4")
        Matches4 = Regex.Matches(strNum, "4", RegexOptions.IgnoreCase)
        numTo = Matches4.Count * 4
        Dim Matches5 As MatchCollection = Regex.Matches(strNum, "5")
        Matches5 = Regex.Matches(strNum, "5", RegexOptions.IgnoreCase)
        numTo = Matches5.Count * 5
        Dim Matches6 As MatchCollection = Regex.Matches(strNum, "6")
        Matches6 = Regex.Matches(strNum, "6", RegexOptions.IgnoreCase)
        numTo = Matches6.Count * 6
        Dim Matches7 As MatchCollection = Regex.Matches(strNum, "7")
        Matches7 = Regex.Matches(strNum, "7", RegexOptions.IgnoreCase)
        numTo = Matches7.Count * 7
        Dim Matches8 As MatchCollection = Regex.Matches(strNum, "8")
        Matches8 = Regex.Matches(strNum, "8", RegexOptions.IgnoreCase)
        numTo = Matches8.Count * 8
        Dim Matches9 As MatchCollection = Regex.Matches(strNum, "9")
        Matches9 = Regex.Matches(strNum, "9", RegexOptions.IgnoreCase)
        numTo = Matches9.Count * 9
        ' Example: if TM reads "12", this gives 1*1 + 1*2 = 3.
        numTo = Matches2.Count * 2 + Matches3.Count * 3 + Matches1.Count * 1 + Matches4.Count * 4 + Matches5.Count * 5 + Matches6.Count * 6 + Matches7.Count * 7 + Matches8.Count * 8 + Matches9.Count * 9

        Dim MM As Long = Convert.ToInt64(numTo)
        ' The value that ST.Num2String returns for the month digit sum is stored as an Integer and
        ' added into DBT below.
        Dim Ralvaren_Month As Integer = ST.Num2String(MM)
        '*** End Month

        '*** Date
        Dim dbTo As Decimal
        ' Same digit sum for TD; for example, "29" gives 2 + 9 = 11.
        Dim strNu1 As String = CStr(TD)
        Dim Matches11 As MatchCollection = Regex.Matches(strNu1, "1")
        Matches11 = Regex.Matches(strNu1, "1", RegexOptions.IgnoreCase)
        dbTo = Matches11.Count * 1
        Dim Matches22 As MatchCollection = Regex.Matches(strNu1, "2")
        Matches22 = Regex.Matches(strNu1, "2", RegexOptions.IgnoreCase)
        dbTo = Matches22.Count * 2
        Dim Matches33 As MatchCollection = Regex.Matches(strNu1, "3")
        Matches33 = Regex.Matches(strNu1, "3", RegexOptions.IgnoreCase)
        dbTo = Matches33.Count * 3
        Dim Matches44 As MatchCollection = Regex.Matches(strNu1, "4")
        Matches44 = Regex.Matches(strNu1, "4", RegexOptions.IgnoreCase)
        dbTo = Matches44.Count * 4
        Dim Matches55 As MatchCollection = Regex.Matches(strNu1, "5")
        Matches55 = Regex.Matches(strNu1, "5", RegexOptions.IgnoreCase)
        dbTo = Matches55.Count * 5
        Dim Matches66 As MatchCollection = Regex.Matches(strNu1, "6")
        Matches66 = Regex.Matches(strNu1, "6", RegexOptions.IgnoreCase)
        dbTo = Matches66.Count * 6
        Dim Matches77 As MatchCollection = Regex.Matches(strNu1, "7")
        Matches77 = Regex.Matches(strNu1, "7", RegexOptions.IgnoreCase)
        dbTo = Matches77.Count * 7
        Dim Matches88 As MatchCollection = Regex.Matches(strNu1, "8")
        Matches88 = Regex.Matches(strNu1, "8", RegexOptions.IgnoreCase)
        dbTo = Matches88.Count * 8
        Dim Matches99 As MatchCollection = Regex.Matches(strNu1, "9")
        Matches99 = Regex.Matches(strNu1, "9", RegexOptions.IgnoreCase)
        dbTo = Matches99.Count * 9
        dbTo = Matches22.Count * 2 + Matches33.Count * 3 + Matches11.Count * 1 + Matches44.Count * 4 + Matches55.Count * 5 + Matches66.Count * 6 + Matches77.Count * 7 + Matches88.Count * 8 + Matches99.Count * 9

        Dim CC As Long = Convert.ToInt64(dbTo)
        ' Ralvaren_DATE is the second term of DBT below.
        Dim Ralvaren_DATE As Integer = ST.Num2String(CC)

        '*** End Date

        '*** B.C. Year
        Dim ToT As Decimal
        ' Same digit sum for the year; for example, 1987 gives 1 + 9 + 8 + 7 = 25.
        Dim YY As String = CStr(TY)
        Dim Matches111 As MatchCollection = Regex.Matches(YY, "1")
        Matches111 = Regex.Matches(YY, "1", RegexOptions.IgnoreCase)
        ToT = Matches111.Count * 1
        Dim Matches222 As MatchCollection = Regex.Matches(YY, "2")
        Matches222 = Regex.Matches(YY, "2", RegexOptions.IgnoreCase)
        ToT = Matches222.Count * 2
        Dim Matches333 As MatchCollection = Regex.Matches(YY, "3")
        Matches333 = Regex.Matches(YY, "3", RegexOptions.IgnoreCase)
        ToT = Matches333.Count * 3
        Dim Matches444 As MatchCollection = Regex.Matches(YY, "4")
        Matches444 = Regex.Matches(YY, "4", RegexOptions.IgnoreCase)
        ToT = Matches444.Count * 4
        Dim Matches555 As MatchCollection = Regex.Matches(YY, "5")
        Matches555 = Regex.Matches(YY, "5", RegexOptions.IgnoreCase)
        ToT = Matches555.Count * 5
        Dim Matches666 As MatchCollection = Regex.Matches(YY, "6")
        Matches666 = Regex.Matches(YY, "6", RegexOptions.IgnoreCase)
        ToT = Matches666.Count * 6
        Dim Matches777 As MatchCollection = Regex.Matches(YY, "7")
        Matches777 = Regex.Matches(YY, "7", RegexOptions.IgnoreCase)
        ToT = Matches777.Count * 7
        Dim Matches888 As MatchCollection = Regex.Matches(YY, "8")
        Matches888 = Regex.Matches(YY, "8", RegexOptions.IgnoreCase)
        ToT = Matches888.Count * 8
        Dim Matches999 As MatchCollection = Regex.Matches(YY, "9")
        Matches999 = Regex.Matches(YY, "9", RegexOptions.IgnoreCase)
        ToT = Matches999.Count * 9

        ' Zeros are never matched, so 2000 gives 2 and 1900 gives 10.
        ToT = Matches222.Count * 2 + Matches333.Count * 3 + Matches111.Count * 1 + Matches444.Count * 4 + Matches555.Count * 5 + Matches666.Count * 6 + Matches777.Count * 7 + Matches888.Count * 8 + Matches999.Count * 9

        ' ToT is a whole-number Decimal, so converting it to Int64 is exact.
        Dim DD As Long = Convert.ToInt64(ToT)
        Dim Ralvaren_YEAR As Integer = ST.Num2String(DD)
        '*** END B.C. Year 

        '*** Add Them Together
        Dim DBT As Integer = CInt(Ralvaren_Month + Ralvaren_DATE + ToT)

        ' DBT adds the Num2String results for month and day to the year digit sum ToT itself, not
        ' to Ralvaren_YEAR. The totals listed here are the ones from 11 to 92 whose digits add to
        ' 11, for example 29 gives 2 + 9 = 11, and all of them are shown as master number 11.
        If DBT = 11 Or DBT = 29 Or DBT = 38 Or DBT = 47 Or DBT = 56 Or DBT = 65 Or DBT = 74 Or DBT = 83 Or DBT = 92 Then
            Me.lblFromBirth.Text = "11"
            Me.lblBirthAakadra.Text = "This Birth Ralvaren is the Master Number. > > >"
        ElseIf DBT = 22 Then
            ' Only an exact total of 22 is kept as this master number; totals such as 13 or 40,
            ' whose digits also add to 4, don't match here.
            Me.lblFromBirth.Text = "22"
            Me.lblBirthAakadra.Text = "This Birth Ralvaren the Master Number. > > >"
        ElseIf DBT = 33 Then
            ' Only an exact 33 matches; 15 or 42 go to the Else branch.
            Me.lblFromBirth.Text = "33"
            Me.lblBirthAakadra.Text = "This Birth Ralvaren is the Master Number. > > >"
        Else
            ' Every other total, such as 12 or 44, goes through ST.Num2String, and the returned
            ' value is shown as text.
            Me.lblFromBirth.Text = ST.Num2String(DBT)
            Me.lblBirthAakadra.Text = "The Ralvaren From Birth Is > >>"
        End If

        '*******************************
        Me.lblBirthAakadra.Visible = False
        ' Any change of year invalidates the detail text, the picture, the zodiac labels and the
        ' five result buttons with their labels, so all of them are cleared or hidden here.
        Me.lblDetail.ResetText()
        Me.lblClickPic.Visible = False
        Me.lblClickPicture.Visible = False
        Me.PictureBox1.Visible = False
        Me.lblZodiac2.Visible = False
        Me.lblMarriageZodiac.Visible = False
        Me.btnAllNumbers.Hide()
        Me.btnAllNumbers2.Hide()
        Me.btnAllNumbers3.Hide()
        Me.btnAllNumbers4.Hide()
        Me.btnAllNumbers5.Hide()
        Me.Buttonsize.Hide()
        ' firstlblFullResult is called after the controls above are hidden and before the
        ' remaining ones are hidden.
        firstlblFullResult()
        Me.btnclickpic.Visible = False
        Me.lbl1.Visible = False
        Me.lbl2.Visible = False
        Me.lbl3.Visible = False
        Me.lbl4.Visible = False
        Me.lbl5.Visible = False
        ' The last-name handler also clears this flag, but the first-name handler does not.
        myDisableAllNavKeys = False
    End Sub

#End Region

#Region " MouseHover "

    ''' <summary>
    ''' Each hover handler sets a hint, and the matching MouseLeave handler clears it, so a hint
    ''' shows only while the pointer is over its combo.
    ''' </summary>
    Private Sub cboMonths_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonths.MouseHover
        Me.StatusBar1.Text = "Select The Month You Were Born In."
    End Sub

    Private Sub cboDays_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDays.MouseHover
        Me.StatusBar1.Text = "Select The Date You Were Born In."
    End Sub

    Private Sub cboYears_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYears.MouseHover
        Me.StatusBar1.Text = "Select The Year You Were Born In."
    End Sub

#End Region

#Region " MouseLeave "

    ''' <summary>
    ''' ResetText clears the status bar hint set by the matching hover handler.
    ''' </summary>
    Private Sub cboDays_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDays.MouseLeave
        Me.StatusBar1.ResetText()
    End Sub

    Private Sub cboMonths_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonths.MouseLeave
        Me.StatusBar1.ResetText()
    End Sub

    Private Sub cboYears_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboYears.MouseLeave
        Me.StatusBar1.ResetText()
    End Sub


#End Region

#Region " Text Changed "

    ''' <summary>
    ''' Editing the first name makes any shown result stale, so the result buttons, the numbered
    ''' labels, the photo text and the detail text are hidden or cleared.
    ''' </summary>
    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        If Me.txtName.TextLength >= 1 Then
            ' Button5 reads "S" while the box holds at least one character and "O" when it is
            ' empty.
            Me.Button5.Text = "S"
        Else
            Me.Button5.Text = "O"
        End If
        Me.Buttonsize.Visible = False
        Me.btnAllNumbers.Hide()
        Me.btnAllNumbers2.Hide()
        Me.btnAllNumbers3.Hide()
        Me.btnAllNumbers4.Hide()
        Me.btnAllNumbers5.Hide()
        Me.lbl1.Visible = False
        Me.lbl2.Visible = False
        Me.lbl3.Visible = False
        Me.lbl4.Visible = False
        Me.lbl5.Visible = False
        Me.txtPhotoCkickFront.ResetText()
        Me.lblClickPic.Visible = False
        Me.lblClickPicture.Visible = False
        Me.lblResonIs.Visible = False
        Me.lblDetail.ResetText()
        ' Refresh only redraws lblYourRalvaren; it does not change its text.
        Me.lblYourRalvaren.Refresh()
    End Sub

    ''' <summary>
    ''' One handler serves both txtLastName and txtMI, so an edit in either box hides the results
    ''' and clears myDisableAllNavKeys. It also hides Label3, which the first-name handler does not
    ''' touch.
    ''' </summary>
    Private Sub txtLastName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLastName.TextChanged, txtMI.TextChanged
        myDisableAllNavKeys = False
        Me.Buttonsize.Visible = False
        Me.btnAllNumbers.Hide()
        Me.btnAllNumbers2.Hide()
        Me.btnAllNumbers3.Hide()
        Me.btnAllNumbers4.Hide()
        Me.btnAllNumbers5.Hide()
        Me.lbl1.Visible = False
        Me.lbl2.Visible = False
        Me.lbl3.Visible = False
        Me.lbl4.Visible = False
        Me.lbl5.Visible = False
        Me.lblResonIs.Visible = False
        Me.Label3.Visible = False
        Me.lblClickPic.Visible = False
        Me.lblClickPicture.Visible = False
        Me.lblYourRalvaren.Refresh()
        Me.lblDetail.ResetText()
        ' Buttonsize was hidden at the start of this handler, so this check always leaves
        ' btnclickpic disabled after an edit in either box.
        If Me.Buttonsize.Visible Then
            Me.btnclickpic.Enabled = True
        Else
            Me.btnclickpic.Enabled = False
        End If
    End Sub

#End Region

End Class
