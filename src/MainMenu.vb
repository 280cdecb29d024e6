' Acts as the application's hub form: each button and menu handler builds another form and shows
' it without blocking the menu. On load it first checks how the system renders today's date and
' ends the process unless that looks like dd-MM-yyyy. It then compares today with two fixed
' cutoffs to warn or stop, and finally shows the current user, mode and date. Closing the menu or
' choosing Exit ends the whole process with exit code 1, taking every open child window with it.
Imports System
Imports System.Data.OleDb

Public Class MainMenu

    ''' <summary>
    ''' Every handler of this shape creates a new form instance on each click rather than reusing
    ''' one, so repeated clicks open separate windows and no state carries over between openings.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim f As New Issue
        f.Show()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim f As New Purchase
        f.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim f As New Stock
        f.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim f As New Inword_Report
        f.Show()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim f As New Issue_Report
        f.Show()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim f As New Edit
        f.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim f As New Combined_Report
        f.Show()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim f As New Add_Item
        f.Show()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim f As New Set_Reorder_Level
        f.Show()
    End Sub
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim f As New Open_bal
        f.Show()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim f As New backup
        f.Show()
    End Sub

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Date.ToString() with no format uses the current culture's short date plus long time
            ' pattern, so the checks below test how Windows is set to display dates.
            Dim curDate As String = Now.Date.ToString.ToLower
            ' A month-name fragment in the text means the short date uses a month name rather than
            ' a number. That is rejected and the process stops with exit code 0.
            If curDate.ToLower.Contains("ja") Or curDate.ToLower.Contains("fe") Or curDate.ToLower.Contains("ma") Or curDate.ToLower.Contains("apr") Or curDate.ToLower.Contains("ju") Or curDate.ToLower.Contains("au") Or curDate.ToLower.Contains("se") Or curDate.ToLower.Contains("oc") Or curDate.ToLower.Contains("no") Or curDate.ToLower.Contains("de") = True Then
                MsgBox("Mis-match Date Format. Change the Date Format 'dd-MM-yyyy'")
                Environment.Exit(0)
            Else
                If curDate.Contains("/") = True Then
                    MsgBox("Wrong Date Format. Change the Date Format 'dd-MM-yyyy'")
                    Environment.Exit(0)
                ElseIf curDate.Substring(8, 1) = " " Then
                    MsgBox("Wrong Date Format. Change the Date Format 'dd-MM-yyyy'")
                    Environment.Exit(0)
                End If
            End If
        Catch ex As Exception
            ' Any exception raised by the checks above, such as that Substring failure, is treated
            ' as a format mismatch and also exits.
            MsgBox("Mis-match Date Format. Change the Date Format 'dd-MM-yyyy'")
            Environment.Exit(0)
        End Try

        ' Builds a yyyyMMdd integer by zero-padding year, month and day. For example, month 3 and
        ' day 7 contribute 0307 after the four-digit year, so plain numeric comparison orders
        ' dates correctly.
        Dim CUR_DATE As Long = CLng(Format(Date.Now.Year, "0000") & Format(System.DateTime.Now.Month, "00") & Format(System.DateTime.Now.Day, "00"))

        ' The later cutoff is tested first. On or after it, the Developer dialog reports expiry
        ' and the process exits once the dialog closes. Between the two cutoffs the dialog only
        ' warns, and loading carries on.
        If CUR_DATE >= 20260401 Then
            Dim dev As New Developer
            dev.mes.Text = "Software Has Been Expired. Renew Immediately."
            dev.ShowDialog()
            Environment.Exit(0)
        ElseIf CUR_DATE >= 20260301 Then
            Dim dev As New Developer
            dev.mes.Text = "Software will be expired very soon. Renew Immediately."
            dev.ShowDialog()
        End If

        use.Text = "Current User : " & uid & " ( " & mode & " Mode )"
        l1.Text = Now.Date
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' LoginChange is shown through its default instance, so repeated clicks show the same form
        ' rather than creating new ones.
        LoginChange.Show()
    End Sub

    Private Sub rece_site_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rece_site.Click
        Dim f As New SaleOthers
        f.Show()
    End Sub
    Private Sub MainMenu_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Environment.Exit ends the process at once, so every other open window closes with the
        ' menu.
        Environment.Exit(1)
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Dim f As New BankToBankTranfer
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Dim f As New CashWithdrawl
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Dim f As New BankDeposit
        ' BankDeposit serves two menu entries. For a deposit, rd22 and the party panel
        ' (PanelBankFrom) are hidden before the form is shown.
        f.rd22.Visible = False
        f.PanelBankFrom.Visible = False
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        Dim f As New CashReceive
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Dim f As New BankDeposit
        ' This is the opposite set-up to the deposit entry. Here rd11 is hidden and rd22 is
        ' pre-checked, while PanelBankFrom stays visible.
        f.rd11.Visible = False
        f.rd22.Checked = True
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Dim f As New PayToParty
        ' CommonExp_Load is called directly so that it runs before the window caption, heading and
        ' group label below are assigned. The lna label is then cleared and rd33 hidden before
        ' showing.
        f.CommonExp_Load(sender, e)
        f.Text = "Payment To Party"
        f.ti.Text = "Payment To Party"
        f.lna.Text = ""
        f.lnagrp.Text = "Sundry Creditors"
        f.rd33.Visible = False
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Dim f As New BankAccHandle
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Dim f As New LedgerEntry
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        Dim f As New BankBook
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem11.Click
        Dim f As New CashBook
        f.Show()
    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click
        Dim f As New DayBook
        f.Show()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Uses the same immediate process exit as closing the menu window.
        Environment.Exit(1)
    End Sub

    Private Sub Expen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Expen.Click
        Dim f As New ReceivePayment
        f.Show()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim f As New DailySheet
        f.Show()
    End Sub

    Private Sub DebitCreditEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DebitCreditEntryToolStripMenuItem.Click
        Dim f As New DebitCredit
        f.Show()
    End Sub
End Class
