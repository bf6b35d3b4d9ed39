' Runs the import page of the main form. Several buttons and links all lead into
' show_import_window, which clears the previous import and shows state 1. It then restores the
' last file type, file name and broker choice from My.Settings. The file type combo turns the
' broker combo on or off. The online broker and account combos fill the form-level binfo record
' with the server URL, FID, ORGID and account number used for an OFX connection. curr_state, tds,
' filename and binfo are form-level fields that these handlers set for the rest of the form.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Security.Cryptography
Imports System.Security
Imports System.Data.OleDb
Imports System.IO.Ports
Imports System.Data.SQLite
Imports System.Math


Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    '*********************import page ************************
    Private Sub btnsetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsetup.Click
        ' State 0 is shown first, then the account navigator is docked and sent back to its first
        ' tab, so the setup view always opens on page one.
        curr_state = 0
        show_current_windiw(curr_state)
        acctnav.Visible = True
        acctnav.Dock = DockStyle.Fill
        acctnav.SelectedIndex = 0

    End Sub

    Private Sub KryptonLinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel3.LinkClicked
        ' This link, KryptonButton8 and btmimport all call show_import_window, so each entry point
        ' resets the import page in the same way.
        show_import_window()

    End Sub

    Private Sub KryptonLinkLabel4_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonLinkLabel4.LinkClicked
        show_trans_window()
    End Sub

    Private Sub KryptonButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton8.Click
        show_import_window()

    End Sub

    Private Sub KryptonButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KryptonButton6.Click
        ' Only moves the account navigator back to its first tab; curr_state and the shown window
        ' stay the same.
        acctnav.SelectedIndex = 0
    End Sub

    Private Sub btmimp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmimport.Click
        show_import_window()

    End Sub

    ''' <summary>
    ''' cleanup_the_import runs before the split container is added again and state 1 is shown, so
    ''' the new view starts without what the last import left behind.
    ''' </summary>
    Private Sub show_import_window()
        curr_state = 1
        cleanup_the_import()
        KryptonPage3.Controls.Add(KryptonSplitContainer3)
        show_current_windiw(curr_state)
        KryptonTextBox1.Text = curr_port_name
        KryptonTextBox15.Text = curr_port_name
        ' A new empty DataSet replaces tds, dropping any tables loaded by an earlier import.
        tds = New DataSet
        Impnav.SelectedIndex = 0
        impstep1Nav.SelectedIndex = 0
        impnav2.SelectedIndex = 0
        impGroup1.Panel.Controls.Add(KryptonPanel2)

        ' The flag and the first radio button are set together so that the trade mode in stcommonf
        ' matches what the page shows.
        stcommonf.trade_order = True 'start with trades
        KryptonRadioButton1.Checked = True
        Impnav.Dock = DockStyle.Fill
        impGroup1.Dock = DockStyle.Fill

        ' filename is read before the saved file name is written into the box below, so it holds
        ' the box's earlier text, not the restored value.
        filename = KryptonTextBox2.Text
        btnnext.Text = "Next"
        ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the broker
        ' combo's enabled state is not updated from the restored file type here.
        ftypecombo.SelectedIndex = My.Settings.fimp_ftype

        KryptonTextBox2.Text = My.Settings.fimp_filename
        btypecombo.SelectedIndex = My.Settings.fimp_bname

    End Sub

    Private Sub ftypecombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles ftypecombo.SelectionChangeCommitted

        ' Only indexes 1 and 3 have their own cases. Any other index, including -1 when nothing is
        ' chosen, falls to Case Else and leaves the broker combo enabled.
        Select Case UCase(ftypecombo.SelectedIndex)
            Case 1
                fill_message("Importing Excel File ")
                btypecombo.Enabled = True
            Case 3
                fill_message("Importing OFX or QFX FILE ")
                ' An OFX or QFX file disables the broker choice.
                btypecombo.Enabled = False
            Case Else
                btypecombo.Enabled = True


        End Select
    End Sub
    '***********************************************************************************************************
    '***********************************************************************************************************
    '        'this is a sub to import and online account and positions online
    '***********************************************************************************************************
    '***********************************************************************************************************

    Private Sub onlinebrkComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles onlinebrkComboBox.SelectionChangeCommitted
        fill_binfo(onlinebrkComboBox.SelectedItem.ToString)
    End Sub

    ''' <summary>
    ''' Matches the broker name without regard to case, because UCase is applied to both sides. Each
    ''' branch overwrites all four binfo fields, so nothing carries over from the previous broker.
    ''' The stored bname is not always the same as the case label that matched.
    ''' </summary>
    Private Sub fill_binfo(ByVal bname As String)
        Select Case UCase(bname)
            Case "AMERITRADE"
                binfo.bname = "AMERITRADE"
                binfo.Burl = "https://ofxs.ameritrade.com/cgi-bin/apps/OFX"
                binfo.FID = "5024"
                binfo.ORGID = "tdameritrade.com"
            Case "FIDELITY INVESTMENTS"
                binfo.bname = "FIDELITY INVESTMENTS"
                binfo.Burl = "https://ofx.fidelity.com/ftgw/OFX/clients/download"
                binfo.FID = "7776"
                binfo.ORGID = "fidelity.com"
            Case "E-TRADE"

                binfo.bname = "E-TRADE"
                binfo.Burl = "https://ofx.etrade.com/cgi-ofx/etradeofx"
                binfo.FID = "0"
                binfo.ORGID = "etrade.com"
            Case "VANGUARD"
                binfo.bname = "VANGUARD"
                binfo.Burl = "https://vesnc.vanguard.com/us/OfxDirectConnectServlet"
                binfo.FID = "1358"
                binfo.ORGID = "vanguard.com"
            Case "PENSON"
                binfo.bname = "PENSON"
                binfo.Burl = "https://ofx.penson.com"
                binfo.FID = "10780"
                binfo.ORGID = "penson.com"
            Case "SCHWAB"
                binfo.bname = "CHARLES SCHWAB"
                binfo.Burl = "https://ofx.schwab.com/cgi_dev/ofx_server"
                binfo.FID = "0"
                binfo.ORGID = "schwab.com"
            Case "BOA INVESTMENTS"
                binfo.bname = "Fidelity"
                binfo.Burl = "https://ofx.ibgstreetscape.com"
                binfo.FID = "7784"
                binfo.ORGID = "Fidelity"
            Case "SCOTTRADE"
                binfo.bname = "SCOTTRADE"
                binfo.Burl = "https://ofxstl.scottsave.com"
                binfo.FID = "777"
                binfo.ORGID = "scottsave.com"
            Case "HARRISDIRECT"
                binfo.bname = "HARRISDIRECT"
                binfo.Burl = "https://ofx.harrisdirect.com/cgi/ofxquicken"
                binfo.FID = "7770"
                binfo.ORGID = "harrisdirect.com"
            Case "OPTIONSXPRESS"
                binfo.bname = "OPTIONSXPRESS"
                binfo.Burl = "https://ofx.optionsxpress.com/cgi-bin/ox.exe"
                binfo.FID = "10876"
                binfo.ORGID = "optionxpress.com"
            Case "MERRILL LYNCH"
                binfo.bname = "MERRILL LYNCH"
                binfo.Burl = "https://taxcert.mlol.ml.com/eftxweb/access.ofx"
                binfo.FID = "5550"
                binfo.ORGID = "Merrill Lynch &amp; Co., Inc."
            Case "UBS"
                binfo.bname = "USB"
                binfo.Burl = "https://ofx1.ubs.com/eftxweb/access.ofx"
                binfo.FID = "7772"
                binfo.ORGID = "Intuit"
            Case "MORGANSTANLEY"
                binfo.bname = "MORGANSTANLEY"
                binfo.Burl = "https://ofx.morganstanleyclientserv.com/ofx/ProfileMSMoney.ofx"
                binfo.FID = "1235"
                binfo.ORGID = "msdw.com"
            ' Any name that matches no case, for example "xyz", gets the same values as the first
            ' case, so binfo is never left empty after a call.
            Case Else
                binfo.bname = "AMERITRADE"
                binfo.Burl = "https://ofxs.ameritrade.com/cgi-bin/apps/OFX"
                binfo.FID = "5024"
                binfo.ORGID = "tdameritrade.com"
        End Select
    End Sub
    Private Sub onlineacctComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles onlineacctComboBox.SelectionChangeCommitted
        ' acctnum is set only here, and fill_binfo never touches it, so picking another broker
        ' afterwards keeps the chosen account number.
        binfo.acctnum = onlineacctComboBox.SelectedItem.ToString

    End Sub
End Class
