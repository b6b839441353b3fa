' Edits one contact record in an OLE DB database, switching the form's field layout between a
' personal and a business arrangement and keeping the contact's group ids in a_groups. The current
' id lives both in the shared g_contact_id, which REFRESH_CONTACT loads from, and in
' lblCONTACT_ID, which the save, delete, group and print actions read; -1 marks an unsaved
' contact. On first activation the form either loads g_contact_id or clears itself. Loading a
' record sets the layout from its TYPE column and rebuilds the group list. Saving inserts or
' updates CONTACTS and, for a new contact, writes GROUPLINK rows from a_groups.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Public Class frmCONTACTS
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set False on Load and True on the first Activated event, so the load-or-new step in
    ''' frmCONTACTS_Activated runs once per form instance and not each time the form regains focus.
    ''' </summary>
    Dim actform As Boolean
    ''' <summary>
    ''' Group ids for the current contact, stored from index 1 up to a_groups_count, with index 0
    ''' unused. The array has indexes 0 to 500, so it holds up to 500 groups.
    ''' </summary>
    Private a_groups(500) As Integer
    ''' <summary>
    ''' Number of valid entries in a_groups. REFRESH_GROUPS sets it from the group rows it finds,
    ''' and MENU_NEW_Click resets it to 0.
    ''' </summary>
    Private a_groups_count As Integer
    ''' <summary>
    ''' Lays out the personal arrangement: the name row first, the phone rows next and company last,
    ''' with the spouse field shown. It also resets the tab order to match that top-to-bottom order
    ''' and checks optPERSONAL.
    ''' </summary>
    Private Sub MENU_PERSONAL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_PERSONAL.Click
        MENU_PERSONAL.Checked = True 'VB6 Does this automatically, but NOT .NET
        MENU_BUSINESS.Checked = False
        Dim LASTNAME_Y, HOMEPHONE_Y, WORKPHONE_Y, EMAILADDRESS_Y, WEBADDRESS_Y, COMPANY_Y As Long
        Dim start_y, y_spacing As Long
        ' Each row sits 22 pixels below the one before it, starting at 30: last name 30, home
        ' phone 52, work phone 74, email 96, web 118, company 140. Labels and text boxes on the
        ' same row share a Top value.
        start_y = 30
        y_spacing = 22
        LASTNAME_Y = start_y + (y_spacing * 0)
        HOMEPHONE_Y = start_y + (y_spacing * 1)
        WORKPHONE_Y = start_y + (y_spacing * 2)
        EMAILADDRESS_Y = start_y + (y_spacing * 3)
        WEBADDRESS_Y = start_y + (y_spacing * 4)
        COMPANY_Y = start_y + (y_spacing * 5)
        lblLASTNAME.Top = LASTNAME_Y
        txtLASTNAME.Top = LASTNAME_Y
        lblFIRSTNAME.Top = LASTNAME_Y
        txtFIRSTNAME.Top = LASTNAME_Y
        lblSpouse.Top = LASTNAME_Y
        txtSpouse.Top = LASTNAME_Y
        lblSpouse.Visible = True
        txtSpouse.Visible = True
        lblHOMEPHONE.Top = HOMEPHONE_Y
        txtHOMEPHONE.Top = HOMEPHONE_Y
        lblCELLPHONE.Top = HOMEPHONE_Y
        txtCELLPHONE.Top = HOMEPHONE_Y
        lblPAGER.Top = HOMEPHONE_Y
        txtPAGER.Top = HOMEPHONE_Y
        lblWORKPHONE.Top = WORKPHONE_Y
        txtWORKPHONE.Top = WORKPHONE_Y
        lblEXTENSION.Top = WORKPHONE_Y
        txtEXTENSION.Top = WORKPHONE_Y
        lblFAXNO.Top = WORKPHONE_Y
        txtFAXNO.Top = WORKPHONE_Y
        lblEMAILADDRESS.Top = EMAILADDRESS_Y
        txtEMAILADDRESS.Top = EMAILADDRESS_Y
        lblWEBADDRESS.Top = WEBADDRESS_Y
        txtWEBADDRESS.Top = WEBADDRESS_Y
        lblCOMPANY.Top = COMPANY_Y
        txtCOMPANY.Top = COMPANY_Y
        ' Tab moves through the fields in the same order as the rows above, from the names through
        ' the phones to company.
        txtLASTNAME.TabIndex = 0
        txtFIRSTNAME.TabIndex = 1
        txtSpouse.TabIndex = 2
        txtHOMEPHONE.TabIndex = 3
        txtCELLPHONE.TabIndex = 4
        txtPAGER.TabIndex = 5
        txtWORKPHONE.TabIndex = 6
        txtEXTENSION.TabIndex = 7
        txtFAXNO.TabIndex = 8
        txtEMAILADDRESS.TabIndex = 9
        txtWEBADDRESS.TabIndex = 10
        txtCOMPANY.TabIndex = 11
        txtLASTNAME.Focus()
        optPERSONAL.Checked = True
    End Sub
    ''' <summary>
    ''' Lays out the business arrangement: company moves to the top, and the work phones come before
    ''' the home phones, with the spouse field hidden. The check marks end with business checked,
    ''' because the later pair of assignments overrides the first pair.
    ''' </summary>
    Private Sub MENU_BUSINESS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_BUSINESS.Click
        MENU_PERSONAL.Checked = True 'VB6 Does this automatically, but NOT .NET
        MENU_BUSINESS.Checked = False
        Dim LASTNAME_Y, HOMEPHONE_Y, WORKPHONE_Y, EMAILADDRESS_Y, WEBADDRESS_Y, COMPANY_Y As Long
        Dim start_y, y_spacing As Long
        start_y = 30
        y_spacing = 22
        ' Business rows: company 30, last name 52, work phone 74, home phone 96, email 118, web
        ' 140.
        COMPANY_Y = start_y + (y_spacing * 0)
        LASTNAME_Y = start_y + (y_spacing * 1)
        WORKPHONE_Y = start_y + (y_spacing * 2)
        HOMEPHONE_Y = start_y + (y_spacing * 3)
        EMAILADDRESS_Y = start_y + (y_spacing * 4)
        WEBADDRESS_Y = start_y + (y_spacing * 5)

        MENU_PERSONAL.Checked = False 'VB6 Does this automatically, but NOT .NET
        MENU_BUSINESS.Checked = True
        lblLASTNAME.Top = LASTNAME_Y
        txtLASTNAME.Top = LASTNAME_Y
        lblFIRSTNAME.Top = LASTNAME_Y
        txtFIRSTNAME.Top = LASTNAME_Y
        ' Hidden in this layout, but the spouse controls still get the name row's Top and keep tab
        ' index 3.
        lblSpouse.Visible = False
        txtSpouse.Visible = False
        lblSpouse.Top = LASTNAME_Y
        txtSpouse.Top = LASTNAME_Y
        lblHOMEPHONE.Top = HOMEPHONE_Y
        txtHOMEPHONE.Top = HOMEPHONE_Y
        lblCELLPHONE.Top = HOMEPHONE_Y
        txtCELLPHONE.Top = HOMEPHONE_Y
        lblPAGER.Top = HOMEPHONE_Y
        txtPAGER.Top = HOMEPHONE_Y
        lblWORKPHONE.Top = WORKPHONE_Y
        txtWORKPHONE.Top = WORKPHONE_Y
        lblEXTENSION.Top = WORKPHONE_Y
        txtEXTENSION.Top = WORKPHONE_Y
        lblFAXNO.Top = WORKPHONE_Y
        txtFAXNO.Top = WORKPHONE_Y
        lblEMAILADDRESS.Top = EMAILADDRESS_Y
        txtEMAILADDRESS.Top = EMAILADDRESS_Y
        lblWEBADDRESS.Top = WEBADDRESS_Y
        txtWEBADDRESS.Top = WEBADDRESS_Y
        lblCOMPANY.Top = COMPANY_Y
        txtCOMPANY.Top = COMPANY_Y
        ' Tab starts at company and covers the work numbers before the home numbers, matching the
        ' rows above.
        txtCOMPANY.TabIndex = 0
        txtLASTNAME.TabIndex = 1
        txtFIRSTNAME.TabIndex = 2
        txtSpouse.TabIndex = 3
        txtWORKPHONE.TabIndex = 4
        txtEXTENSION.TabIndex = 5
        txtFAXNO.TabIndex = 6
        txtHOMEPHONE.TabIndex = 7
        txtCELLPHONE.TabIndex = 8
        txtPAGER.TabIndex = 9
        txtEMAILADDRESS.TabIndex = 10
        txtWEBADDRESS.TabIndex = 11
        optBUSINESS.Checked = True
        txtCOMPANY.Focus()
    End Sub
    ''' <summary>
    ''' Dispose closes the form and raises Disposed, which clears g_form_contact.
    ''' </summary>
    Private Sub MENU_EXIT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_EXIT.Click
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Clears every field and marks the form as holding an unsaved contact by putting -1 in both
    ''' g_contact_id and lblCONTACT_ID. MENU_SAVE_Click finds no CONTACTS row for -1 and so inserts
    ''' one, while the group, holiday and print actions refuse ids of 0 or below. MENU_DELETE_Click
    ''' also calls this handler to blank the form.
    ''' </summary>
    Private Sub MENU_NEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_NEW.Click
        g_contact_id = -1
        lblcapCONTACT_ID.Text = "*New Contact"
        lblCONTACT_ID.Text = -1
        txtLASTNAME.Text = ""
        txtFIRSTNAME.Text = ""
        txtCOMPANY.Text = ""
        txtADDRESS1.Text = ""
        txtADDRESS2.Text = ""
        txtCITY.Text = ""
        txtSTATE.Text = ""
        txtZIP.Text = ""
        txtEXTENSION.Text = ""
        txtEMAILADDRESS.Text = ""
        txtWEBADDRESS.Text = ""
        txtNOTES.Text = ""
        txtSpouse.Text = ""
        txtCELLPHONE.Text = ""
        txtHOMEPHONE.Text = ""
        txtWORKPHONE.Text = ""
        txtPAGER.Text = ""
        txtFAXNO.Text = ""
        chkSALESPERSON.CheckState = CheckState.Unchecked
        lblGROUPS.Text = ""
        If lblCONTACT_ID.Text = -1 Then
            ' A new contact has no GROUPLINK rows yet, so its group count starts at 0.
            a_groups_count = 0 'Reset group count 
        End If
        ' From here to the end of the handler, a run-time error skips to the next statement, so a
        ' failed Focus call or a failed group lookup does not stop the method.
        On Error Resume Next
        ' Picks the type option and the first field to match whichever layout the menu currently
        ' has checked.
        If MENU_BUSINESS.Checked = True Then
            optBUSINESS.Checked = True
            txtCOMPANY.Focus()
        Else
            optPERSONAL.Checked = True
            txtLASTNAME.Focus()
        End If
        'When a new contact, display other assigned groups (the trick is to NOT assign groups to a record when its -1)
        Dim CNTR As Long
        ' The adapter starts with empty command text and an empty connection string. The real
        ' connection string is put on its SelectCommand's connection before each Fill, and Fill
        ' opens and closes that connection itself.
        Dim xconn As New OleDb.OleDbDataAdapter("", "")
        Dim dtable As New DataTable
        Dim sql As String = ""
        Dim selected_groups As String = ""
        If a_groups_count > 0 Then
            For CNTR = 1 To a_groups_count
                sql = "SELECT * FROM GROUPS WHERE GROUP_ID = " & a_groups(CNTR)
                dtable.Clear()
                xconn.SelectCommand.Connection.ConnectionString = g_database_name
                xconn.SelectCommand.CommandText = sql
                xconn.Fill(dtable)
                ' Each group name is followed by ", ". If an id has no GROUPS row, Rows(0) raises
                ' an error here; On Error Resume Next skips it, so that name is left out.
                selected_groups = selected_groups & dtable.Rows(0).Item("GROUPNAME") & ", "
                Debug.WriteLine(":" & a_groups(CNTR))
            Next
        End If
        ' Removes the trailing separator. For example, "Home, Work, " becomes "Home, Work," after
        ' Trim, and "Home, Work" once Mid drops the last character.
        selected_groups = Trim(selected_groups)
        If TLEN(selected_groups) > 0 Then
            selected_groups = Mid(selected_groups, 1, Len(selected_groups) - 1)
        End If
        lblGROUPS.Text = selected_groups

    End Sub
    Private Sub mnuABOUT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuABOUT.Click
        Dim X As New frmABOUT
        X.ShowDialog()
    End Sub
    ''' <summary>
    ''' Opens the contact picker modally, then reloads the form from g_contact_id. If no CONTACTS
    ''' row matches that id, REFRESH_CONTACT leaves the form as it was.
    ''' </summary>
    Private Sub MENU_SELCONTACT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_SELCONTACT.Click
        Dim X As New frmSELECTCONTACT
        X.ShowDialog()
        REFRESH_CONTACT()
    End Sub
    ''' <summary>
    ''' Same flow as MENU_SELCONTACT_Click, started from the button.
    ''' </summary>
    Private Sub cmdSELECT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSELECT.Click
        Dim X As New frmSELECTCONTACT
        X.ShowDialog()
        REFRESH_CONTACT()
    End Sub

    ''' <summary>
    ''' Does not remove the row: it sets the contact's INACTIVE column to "Y" and then clears the
    ''' form for a new entry. If no row has the label's id, as with an unsaved -1 contact, it exits
    ''' without changing anything.
    ''' </summary>
    Private Sub MENU_DELETE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_DELETE.Click
        Dim sql As String
        Dim xconn As New OleDb.OleDbDataAdapter("", "")
        Dim xdr As DataRow
        Dim dtable As New DataTable

        If MsgBox("Make Contact Inactive?", MsgBoxStyle.YesNo, "Confirm") = MsgBoxResult.Yes Then
            ' The command builder below generates the UPDATE from this SELECT and needs a key
            ' column in the result to identify the row. TABLE_ID is the only column selected
            ' besides INACTIVE.
            sql = "SELECT TABLE_ID,INACTIVE FROM CONTACTS WHERE CONTACT_ID=" & lblCONTACT_ID.Text
            dtable.Clear()
            xconn.SelectCommand.Connection.ConnectionString = g_database_name
            xconn.SelectCommand.CommandText = sql
            xconn.Fill(dtable)
            If dtable.Rows.Count = 0 Then Exit Sub
            xdr = dtable.Rows(0)
            xdr.Item("INACTIVE") = "Y"
            ' Creating the builder attaches it to xconn, so it must exist before xconn.Update for
            ' the UPDATE statement to be generated.
            Dim xbuilder As New OleDb.OleDbCommandBuilder(xconn)
            xconn.Update(dtable)
            ' Reuses the New handler to blank the form and reset both ids to -1.
            MENU_NEW_Click(MENU_NEW, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Inserts or updates the CONTACTS row for lblCONTACT_ID and, when the row is new, links it to
    ''' the groups held in a_groups.
    ''' </summary>
    Private Sub MENU_SAVE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_SAVE.Click
        Dim sql As String
        Dim xconn As New OleDb.OleDbDataAdapter("", "")
        Dim xdr As DataRow
        Dim dtable As New DataTable
        Dim new_contact_id As Long
        Dim salesp As String
        Dim xconn2 As New OleDb.OleDbDataAdapter("", "")
        Dim dtable2 As New DataTable
        ' The next id is worked out before validation and used only if the row turns out to be
        ' new. With a MAX(CONTACT_ID) of 41 the new id is 42; on an empty table MAX returns NULL,
        ' so the id starts at 1.
        sql = "SELECT MAX(CONTACT_ID) AS MAXCID FROM CONTACTS"
        dtable.Clear()
        xconn.SelectCommand.Connection.ConnectionString = g_database_name
        xconn.SelectCommand.CommandText = sql
        xconn.Fill(dtable)
        If IsDBNull(dtable.Rows(0).Item("MAXCID")) = True Then
            new_contact_id = 1
        Else
            new_contact_id = dtable.Rows(0).Item("MAXCID") + 1
        End If
        ' At least one of last name, first name or company must be filled in; otherwise the method
        ' stops before anything is written.
        If TLEN(txtLASTNAME.Text) = 0 And TLEN(txtFIRSTNAME.Text) = 0 And TLEN(txtCOMPANY.Text) = 0 Then
            MsgBox("Last Name, First Name, or Company field must have something entered.", MsgBoxStyle.OkOnly, "Msg")
            txtLASTNAME.Focus()
            Exit Sub
        Else
            Dim add_mode As Boolean = False
            'Does a record exist?
            sql = "SELECT CONTACT_ID,LASTNAME,FIRSTNAME,SPOUSE,HOMEPHONE,CELLPHONE,WORKPHONE,EXTENSION,PAGER,FAXNO,COMPANY,ADDRESS1,ADDRESS2,CITY,STATE,ZIP,EMAILADDRESS,WEBADDRESS,SALESPERSON,TYPE,NOTES,INACTIVE,TABLE_ID FROM CONTACTS WHERE CONTACT_ID=" & lblCONTACT_ID.Text
            dtable.Clear()
            xconn.SelectCommand.Connection.ConnectionString = g_database_name
            xconn.SelectCommand.CommandText = sql
            xconn.Fill(dtable)
            ' An unsaved contact carries -1 in the label, which matches no row, so an empty result
            ' means add mode. Otherwise the fetched row is edited in place.
            If dtable.Rows.Count = 0 Then
                add_mode = True
                'NEW record being added
                If g_demo = True Then
                    ' In demo mode a new row is refused once the table already holds 5 or more
                    ' rows; COUNT(*) includes inactive contacts.
                    sql = "SELECT COUNT(*) AS CNT FROM CONTACTS"
                    dtable2.Clear()
                    xconn2.SelectCommand.Connection.ConnectionString = g_database_name
                    xconn2.SelectCommand.CommandText = sql
                    xconn2.Fill(dtable2)
                    If dtable2.Rows(0).Item("CNT") >= 5 Then
                        MsgBox("You have reached the maximum amount of contacts allowed for this demo!", _
                               0, "5 Contacts Maximum")
                        Exit Sub
                    End If
                End If
                ' NewRow takes its columns from the SELECT above, but the row joins the table only
                ' after all its items are set. The label gets the new id so the later steps read
                ' it.
                xdr = dtable.NewRow
                xdr.Item("CONTACT_ID") = new_contact_id
                lblCONTACT_ID.Text = new_contact_id
            Else
                xdr = dtable.Rows(0)
            End If
            ' Blank names are stored as "--------" and shown that way in the text box. For
            ' example, a company-only contact is saved with dashes in both name fields.
            If TLEN(txtLASTNAME.Text) = 0 Then
                txtLASTNAME.Text = "--------"
            End If
            If TLEN(txtFIRSTNAME.Text) = 0 Then
                txtFIRSTNAME.Text = "--------"
            End If
            xdr.Item("LASTNAME") = txtLASTNAME.Text
            xdr.Item("FIRSTNAME") = txtFIRSTNAME.Text
            xdr.Item("SPOUSE") = txtSpouse.Text
            xdr.Item("HOMEPHONE") = txtHOMEPHONE.Text
            xdr.Item("CELLPHONE") = txtCELLPHONE.Text
            xdr.Item("WORKPHONE") = txtWORKPHONE.Text
            xdr.Item("EXTENSION") = txtEXTENSION.Text
            xdr.Item("PAGER") = txtPAGER.Text
            xdr.Item("FAXNO") = txtFAXNO.Text
            xdr.Item("COMPANY") = txtCOMPANY.Text
            xdr.Item("ADDRESS1") = txtADDRESS1.Text
            xdr.Item("ADDRESS2") = txtADDRESS2.Text
            xdr.Item("CITY") = txtCITY.Text
            xdr.Item("STATE") = txtSTATE.Text
            xdr.Item("ZIP") = txtZIP.Text
            xdr.Item("EMAILADDRESS") = txtEMAILADDRESS.Text
            xdr.Item("WEBADDRESS") = txtWEBADDRESS.Text
            ' SALESPERSON is set here from CheckState and set again below from Checked. Both give
            ' "Y" when the box is ticked and "N" otherwise.
            If chkSALESPERSON.CheckState = System.Windows.Forms.CheckState.Checked Then
                xdr.Item("SALESPERSON") = "Y"
            Else
                xdr.Item("SALESPERSON") = "N"
            End If
            ' TYPE becomes "P", "B" or "A" according to the checked option. If none is checked,
            ' the column keeps its previous value, which is DBNull on a new row.
            If optPERSONAL.Checked = True Then
                xdr.Item("TYPE") = "P"
            End If
            If optBUSINESS.Checked = True Then
                xdr.Item("TYPE") = "B"
            End If
            If optBOTH.Checked = True Then
                xdr.Item("TYPE") = "A"
            End If
            xdr.Item("NOTES") = txtNOTES.Text
            If chkSALESPERSON.Checked = True Then
                salesp = "Y"
            Else
                salesp = "N"
            End If
            xdr.Item("SALESPERSON") = salesp
            ' This assignment is unconditional, so saving a contact that MENU_DELETE_Click made
            ' inactive makes it active again.
            xdr.Item("INACTIVE") = "N"
            ' Edits to an existing row already mark it as modified, so Update issues an UPDATE for
            ' it. A new row has to be added to the table for Update to issue an INSERT.
            If add_mode = True Then
                dtable.Rows.Add(xdr)
            End If
            Dim xbuilder As New OleDb.OleDbCommandBuilder(xconn)
            xconn.Update(dtable)
            Dim x As Long
            If add_mode = True Then
                ' Refills the same adapter with GROUPLINK rows for CONTACT_ID -1, which provides
                ' the link table's columns. The new link rows below are built on those columns.
                dtable.Clear()
                xconn.SelectCommand.Connection.ConnectionString = g_database_name
                xconn.SelectCommand.CommandText = "SELECT * FROM GROUPLINK WHERE CONTACT_ID=-1"
                xconn.Fill(dtable)
                If a_groups_count > 0 Then
                    ' Builds one GROUPLINK row for each entry a_groups(1) to
                    ' a_groups(a_groups_count), pairing each group id with the new contact id. No
                    ' link rows are written here for an existing contact.
                    For x = 1 To a_groups_count
                        xdr = dtable.NewRow
                        xdr.Item("GROUP_ID") = a_groups(x)
                        xdr.Item("CONTACT_ID") = new_contact_id
                        dtable.Rows.Add(xdr)
                    Next
                    Dim xbuilder2 As New OleDb.OleDbCommandBuilder(xconn)
                    xconn.Update(dtable)
                End If
            End If
            ' From here on, the shared id and the caption point at the saved record, so a later
            ' REFRESH_CONTACT reloads it.
            g_contact_id = CInt(lblCONTACT_ID.Text)
            lblcapCONTACT_ID.Text = "Contact ID: " & lblCONTACT_ID.Text
            MsgBox("Contact Saved.", MsgBoxStyle.OkOnly, "Msg")
        End If
    End Sub
    ''' <summary>
    ''' Loads the CONTACTS row for g_contact_id into the form. If no row matches, it returns with
    ''' the form untouched and the group list not refreshed. Otherwise it copies each column through
    ''' FN, sets the layout from TYPE and rebuilds the group list.
    ''' </summary>
    Friend Sub REFRESH_CONTACT()
        Dim sql As String
        Dim xconn As New OleDb.OleDbDataAdapter("", "")
        Dim xdr As DataRow
        Dim dtable As New DataTable

        sql = "SELECT * FROM CONTACTS WHERE CONTACT_ID=" & g_contact_id
        dtable.Clear()
        xconn.SelectCommand.Connection.ConnectionString = g_database_name
        xconn.SelectCommand.CommandText = sql
        xconn.Fill(dtable)
        If dtable.Rows.Count = 0 Then
            Exit Sub
        Else
            xdr = dtable.Rows(0)
            ' The label is filled from the row, so the later actions read the loaded id.
            lblCONTACT_ID.Text = xdr.Item("CONTACT_ID")
            lblcapCONTACT_ID.Text = "Contact Id: " & lblCONTACT_ID.Text
            txtLASTNAME.Text = FN(xdr.Item("LASTNAME"))
            txtFIRSTNAME.Text = FN(xdr.Item("FIRSTNAME"))
            txtSpouse.Text = FN(xdr.Item("SPOUSE"))
            txtHOMEPHONE.Text = FN(xdr.Item("HOMEPHONE"))
            txtCELLPHONE.Text = FN(xdr.Item("CELLPHONE"))
            txtWORKPHONE.Text = FN(xdr.Item("WORKPHONE"))
            txtEXTENSION.Text = FN(xdr.Item("EXTENSION"))
            txtPAGER.Text = FN(xdr.Item("PAGER"))
            txtFAXNO.Text = FN(xdr.Item("FAXNO"))
            txtCOMPANY.Text = FN(xdr.Item("COMPANY"))
            txtADDRESS1.Text = FN(xdr.Item("ADDRESS1"))
            txtADDRESS2.Text = FN(xdr.Item("ADDRESS2"))
            txtCITY.Text = FN(xdr.Item("CITY"))
            txtSTATE.Text = FN(xdr.Item("STATE"))
            txtZIP.Text = FN(xdr.Item("ZIP"))
            txtEMAILADDRESS.Text = FN(xdr.Item("EMAILADDRESS"))
            txtWEBADDRESS.Text = FN(xdr.Item("WEBADDRESS"))
            txtNOTES.Text = FN(xdr.Item("NOTES"))
            If FN(xdr.Item("SALESPERSON")) = "Y" Then
                chkSALESPERSON.CheckState = System.Windows.Forms.CheckState.Checked
            Else
                chkSALESPERSON.CheckState = System.Windows.Forms.CheckState.Unchecked
            End If
            Dim tp As Object
            tp = FN(xdr.Item("TYPE"))
            ' Personal is checked first as the default. When TYPE is not "P", "B" or "A", the
            ' layout itself is left unchanged.
            optPERSONAL.Checked = True
            If tp = "P" Then
                optPERSONAL.Checked = True
                MENU_PERSONAL_Click(MENU_PERSONAL, New System.EventArgs)
            End If
            If tp = "B" Then
                optBUSINESS.Checked = True
                MENU_BUSINESS_Click(MENU_BUSINESS, New System.EventArgs)
            End If
            ' Type "A" uses the business layout when a company is present and the personal layout
            ' otherwise. optBOTH is checked again afterward because the menu handler has just
            ' checked optPERSONAL or optBUSINESS.
            If tp = "A" Then
                optBOTH.Checked = True
                If txtCOMPANY.Text = "" Then
                    MENU_PERSONAL_Click(MENU_PERSONAL, New System.EventArgs)
                Else
                    MENU_BUSINESS_Click(MENU_BUSINESS, New System.EventArgs)
                End If
                optBOTH.Checked = True
            End If
            ' Rebuilds a_groups and the group label for the loaded contact.
            REFRESH_GROUPS()
        End If
    End Sub
    ''' <summary>
    ''' Reads the GROUPLINK rows for the id in lblCONTACT_ID, looks up each group in GROUPS, and
    ''' rebuilds both a_groups and the comma-separated names in lblGROUPS. A link whose GROUPS row
    ''' is missing is left out of both.
    ''' </summary>
    Private Sub REFRESH_GROUPS()
        '** GROUP CODE 
        Dim GNAME As Object
        Dim sql As Object
        Dim xconn As New OleDb.OleDbDataAdapter("", "")
        Dim xdr As DataRow
        Dim dtable As New DataTable
        Dim xconn2 As New OleDb.OleDbDataAdapter("", "")
        Dim dtable2 As New DataTable

        Dim group_count As Integer

        group_count = 0
        sql = "SELECT * FROM GROUPLINK WHERE CONTACT_ID = " & lblCONTACT_ID.Text
        dtable.Clear()
        xconn.SelectCommand.Connection.ConnectionString = g_database_name
        xconn.SelectCommand.CommandText = sql
        xconn.Fill(dtable)
        If dtable.Rows.Count > 0 Then
            For Each xdr In dtable.Rows
                Dim groupid As Object
                groupid = xdr.Item("GROUP_ID")
                sql = "SELECT * FROM GROUPS WHERE GROUP_ID = " & groupid
                dtable2.Clear()
                xconn2.SelectCommand.Connection.ConnectionString = g_database_name
                xconn2.SelectCommand.CommandText = sql
                xconn2.Fill(dtable2)
                If dtable2.Rows.Count > 0 Then
                    ' GNAME starts as Nothing, which & treats as an empty string. For example,
                    ' groups "Home" and "Work" build "Home, Work, ", which becomes "Home, Work"
                    ' after the Trim and Mid below.
                    GNAME = GNAME & dtable2.Rows(0).Item("GROUPNAME") & ", "
                    group_count = group_count + 1
                    ' group_count is raised before the id is stored, so the entries start at index
                    ' 1, matching the 1-based loops in MENU_NEW_Click and MENU_SAVE_Click.
                    a_groups(group_count) = FN(dtable2.Rows(0).Item("GROUP_ID"))
                End If
            Next xdr
        End If
        ' Set after the loop, so a contact with no links ends with a count of 0.
        a_groups_count = group_count
        GNAME = Trim(GNAME)
        If TLEN(GNAME) > 0 Then GNAME = Mid(GNAME, 1, Len(GNAME) - 1)
        lblGROUPS.Text = GNAME
    End Sub
    ''' <summary>
    ''' Reads the AUTO_FORMAT_CONTACT_FIELDS value from the CONFIG section of the INI file into
    ''' g_formatcontactfields, then shifts the form 20 pixels to the left.
    ''' </summary>
    Private Sub frmCONTACTS_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        actform = False
        g_formatcontactfields = INI_GET(g_inifile, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS")
        Me.Left = Me.Left - 20
    End Sub
    ''' <summary>
    ''' Activated runs every time the form gains focus, and actform limits this setup to the first
    ''' time. A positive g_contact_id loads that contact; otherwise the form is cleared and given
    ''' the personal layout.
    ''' </summary>
    Private Sub frmCONTACTS_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        If actform = True Then Exit Sub
        actform = True
        If g_contact_id > 0 Then
            REFRESH_CONTACT()
        Else
            MENU_NEW_Click(eventSender, eventArgs)
            MENU_PERSONAL_Click(eventSender, eventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Groups can be assigned only to a saved contact. With Option Strict Off, the label text is
    ''' compared as a number, so the unsaved -1 is refused. REFRESH_CONTACT calls REFRESH_GROUPS
    ''' only when it finds the row, so the explicit call refreshes the group label in either case.
    ''' </summary>
    Private Sub MENU_GROUPS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MENU_GROUPS.Click
        If lblCONTACT_ID.Text <= 0 Then
            MsgBox("Please save this contact first before assigning groups!")
            Exit Sub
        End If
        Dim X As New frmGROUPS
        X.lblCONTACT_ID.Text = lblCONTACT_ID.Text
        X.ShowDialog()
        REFRESH_CONTACT()
        REFRESH_GROUPS()
    End Sub
    ''' <summary>
    ''' Uses Show rather than ShowDialog, so the settings form does not block this one.
    ''' </summary>
    Private Sub mnuSETTINGS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSETTINGS.Click
        Dim X As New frmIC_SETTINGS
        X.Show()
    End Sub
    ''' <summary>
    ''' Same checks and refresh as MENU_GROUPS_Click, started from the button.
    ''' </summary>
    Private Sub cmdGROUPSEARCH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGROUPSEARCH.Click
        If lblCONTACT_ID.Text <= 0 Then
            MsgBox("Please save this contact first before assigning groups!")
            Exit Sub
        End If
        Dim X As New frmGROUPS
        X.lblCONTACT_ID.Text = lblCONTACT_ID.Text
        X.ShowDialog()
        REFRESH_CONTACT()
        REFRESH_GROUPS()
    End Sub
    ''' <summary>
    ''' Passes the current id to the envelope form through that form's label before showing it
    ''' modally.
    ''' </summary>
    Private Sub cmdPRINTENV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPRINTENV.Click
        Dim X As New frmENVELOPE
        X.lblCONTACT_ID.Text = lblCONTACT_ID.Text
        X.ShowDialog()
    End Sub
    ''' <summary>
    ''' Prints the CONTACT report without preview for a saved contact, one whose id is above 0. An
    ''' unsaved contact gets a message instead.
    ''' </summary>
    Private Sub mnuPRINTCONTACT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPRINTCONTACT.Click
        If lblCONTACT_ID.Text > 0 Then
            Dim X As New frmPRINT
            X.mypreview = False
            X.myreportname = "CONTACT"
            X.mycontact_id = CLng(lblCONTACT_ID.Text)
            X.ShowDialog()
        Else
            MsgBox("Cannot print a new contact!", MsgBoxStyle.OkOnly, "")
        End If
    End Sub
    Private Sub cmdPRINT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPRINT.Click
        If lblCONTACT_ID.Text > 0 Then
            Dim X As New frmPRINT
            X.mypreview = False
            X.myreportname = "CONTACT"
            X.mycontact_id = CLng(lblCONTACT_ID.Text)
            X.ShowDialog()
        Else
            MsgBox("Cannot print a new contact!", MsgBoxStyle.OkOnly, "")
        End If
    End Sub
    ''' <summary>
    ''' Same as printing, but mypreview is True, so frmPRINT receives the preview flag.
    ''' </summary>
    Private Sub mnuPREVIEW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPREVIEW.Click
        If lblCONTACT_ID.Text > 0 Then
            Dim X As New frmPRINT
            X.mypreview = True
            X.myreportname = "CONTACT"
            X.mycontact_id = CLng(lblCONTACT_ID.Text)
            X.ShowDialog()
        Else
            MsgBox("Cannot print preview a new contact!", MsgBoxStyle.OkOnly, "")
        End If
    End Sub
    Private Sub mnuIMPORT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIMPORT.Click
        Dim X As New frmIMPORT
        X.ShowDialog()
    End Sub
    ''' <summary>
    ''' Sees keys before the focused control does. WParam carries the virtual key code, and &amp;H1B
    ''' is Escape. Escape closes the form and returns True to mark the key handled; every other key
    ''' goes on to the base class.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Dim KeyCode As Long = msg.WParam.ToInt32()
        Const VK_ESCAPE As Long = &H1B
        Select Case KeyCode
            Case VK_ESCAPE
                Me.Close()
                Return True
            Case Else
                Return MyBase.ProcessCmdKey(msg, keyData)
        End Select
    End Function
    ''' <summary>
    ''' Each phone box is passed through VPHONE when it loses focus, so the save step reads the
    ''' reformatted text.
    ''' </summary>
    Private Sub txtHOMEPHONE_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHOMEPHONE.LostFocus
        txtHOMEPHONE.Text = VPHONE(txtHOMEPHONE.Text)
    End Sub
    Private Sub txtCELLPHONE_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCELLPHONE.LostFocus
        txtCELLPHONE.Text = VPHONE(txtCELLPHONE.Text)
    End Sub
    Private Sub txtFAXNO_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFAXNO.LostFocus
        txtFAXNO.Text = VPHONE(txtFAXNO.Text)
    End Sub
    Private Sub txtPAGER_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPAGER.LostFocus
        txtPAGER.Text = VPHONE(txtPAGER.Text)
    End Sub
    Private Sub txtWORKPHONE_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtWORKPHONE.LostFocus
        txtWORKPHONE.Text = VPHONE(txtWORKPHONE.Text)
    End Sub
    ''' <summary>
    ''' g_form_contact is True from handle creation until disposal, which lets other code tell
    ''' whether this form exists.
    ''' </summary>
    Private Sub frmCONTACTS_Disposed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        g_form_contact = False
    End Sub
    Private Sub frmCONTACTS_HandleCreated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.HandleCreated
        g_form_contact = True
    End Sub
    ''' <summary>
    ''' Polls g_form_contact_btf. The flag is cleared before BringToFront, so each request raises
    ''' the form once.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If g_form_contact_btf = True Then
            g_form_contact_btf = False
            Me.BringToFront()
        End If
    End Sub
    ''' <summary>
    ''' Name fields go through FORMAT_NAME_ADD with False, and the address lines and city with True.
    ''' </summary>
    Private Sub txtLASTNAME_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLASTNAME.LostFocus
        txtLASTNAME.Text = FORMAT_NAME_ADD(txtLASTNAME.Text, False)
    End Sub
    Private Sub txtFIRSTNAME_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFIRSTNAME.LostFocus
        txtFIRSTNAME.Text = FORMAT_NAME_ADD(txtFIRSTNAME.Text, False)
    End Sub
    Private Sub txtSpouse_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSpouse.LostFocus
        txtSpouse.Text = FORMAT_NAME_ADD(txtSpouse.Text, False)
    End Sub
    Private Sub txtCOMPANY_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCOMPANY.LostFocus
        txtCOMPANY.Text = FORMAT_NAME_ADD(txtCOMPANY.Text, False)
    End Sub
    Private Sub txtADDRESS1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtADDRESS1.LostFocus
        txtADDRESS1.Text = FORMAT_NAME_ADD(txtADDRESS1.Text, True)
    End Sub
    Private Sub txtADDRESS2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtADDRESS2.LostFocus
        txtADDRESS2.Text = FORMAT_NAME_ADD(txtADDRESS2.Text, True)
    End Sub
    Private Sub txtCITY_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCITY.LostFocus
        txtCITY.Text = FORMAT_NAME_ADD(txtCITY.Text, True)
    End Sub
    ''' <summary>
    ''' The state box is only upper-cased, not passed through FORMAT_NAME_ADD.
    ''' </summary>
    Private Sub txtSTATE_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSTATE.LostFocus
        txtSTATE.Text = UCase(txtSTATE.Text)
    End Sub
    ''' <summary>
    ''' The holidays dialog also requires a saved contact, whose id it receives through its label.
    ''' </summary>
    Private Sub cmdHOLIDAYS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHOLIDAYS.Click
        If lblCONTACT_ID.Text > 0 Then
            Dim X As New frmCONTACTS_DATE
            X.lblContact_Id.Text = lblCONTACT_ID.Text
            X.ShowDialog()
        Else
            MsgBox("Please select a contact!", MsgBoxStyle.OkOnly, "")
        End If
    End Sub
    Private Sub mnuSHOWBDAY_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        g_showbday = True
    End Sub
End Class
