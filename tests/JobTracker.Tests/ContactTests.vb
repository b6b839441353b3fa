''' <summary>
''' The contact jobs through frmCONTACTS and the dialogs it opens: add, edit, load and make
''' inactive; groups; special dates; the contact picker; import; the contact sheet.
''' </summary>
Public Class ContactTests
    Inherits JobTest

    ''' <summary>
    ''' The program's dialogs answered in this test. The program leaves them undisposed; under Mono
    ''' the finalizer would dispose them after their owner window and fail.
    ''' </summary>
    Private ReadOnly dialogs As New List(Of Form)

    ''' <summary>
    ''' The answered dialogs are disposed here, before the base class tears down the test, so none
    ''' is left to the finalizer.
    ''' </summary>
    Public Overrides Sub Dispose()
        For Each d As Form In dialogs
            d.Dispose()
        Next
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Modal.Run with the program's own dialogs answered by answer.
    ''' </summary>
    Private Sub Answer(ByVal action As Action, ByVal answer As Func(Of Form, Boolean))
        ' Cleared first so that a failure recorded during an earlier Answer call is not reported
        ' again here.
        failure = Nothing
        ' Every dialog handed to the callback is kept for Dispose before answer decides about it;
        ' answer returns False for dialogs the test does not handle.
        Modal.Run(action, Function(d As Form)
                              dialogs.Add(d)
                              Return answer(d)
                          End Function)
        ' An exception thrown inside InDialog's steps cannot reach this point through the modal
        ' loop, so it is rethrown here, as the inner exception, once the dialog has closed and
        ' Modal.Run has returned.
        If failure IsNot Nothing Then Throw New Exception("A step in a dialog failed.", failure)
    End Sub

    ''' <summary>
    ''' Written by the wrapper in InDialog; read and cleared by Answer.
    ''' </summary>
    Private failure As Exception

    ''' <summary>
    ''' Runs the user's steps in an open dialog from its own message loop, so that the dialogs
    ''' they open are answered in turn. The steps end by closing the dialog; when one fails, the
    ''' dialog is closed and Answer reports the failure.
    ''' </summary>
    Private Sub InDialog(ByVal d As Form, ByVal steps As Action)
        ' BeginInvoke posts the steps to the UI thread's message queue, so they run once the
        ' dialog's modal loop is pumping messages, not before the dialog is shown.
        d.BeginInvoke(New Action(
            Sub()
                Try
                    steps()
                Catch ex As Exception
                    failure = ex
                    ' Closing ends the modal loop; without it Modal.Run would not return and the
                    ' test would hang inside the dialog.
                    d.Close()
                End Try
            End Sub))
    End Sub

    ''' <summary>
    ''' Opens frmCONTACTS as the Contacts button does, on g_contact_id (new when 0 or less).
    ''' </summary>
    Private Shared Function OpenContacts(ByVal id As Integer) As frmCONTACTS
        ' frmCONTACTS reads this global when it loads: 0 gives an empty new contact, and an ID
        ' such as 1 loads that row.
        basMAIN.g_contact_id = id
        Dim f As New frmCONTACTS
        f.Show()
        ' The user's click on the window: under the test runner the new window is not made active
        ' by itself, and the form loads in Activated.
        f.Activate()
        ' DoEvents lets the Activated handler run, so the fields are filled before the caller
        ' reads them.
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub ContactIsAddedFormattedEditedLoadedAndMadeInactive()
        ' Auto-formatting is switched on so the typed text comes back capitalised and the phone
        ' numbers formatted, as the saved row below shows.
        INI_SAVE(basMAIN.g_inifile, "CONFIG", "AUTO_FORMAT_CONTACT_FIELDS", "Y")
        Dim f As frmCONTACTS = OpenContacts(0)
        ' Saving with every name field empty is refused with the message, and no row is written.
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal({"Last Name, First Name, or Company field must have something entered."}, Modal.Messages)
        Assert.Equal(0, Rows("SELECT * FROM CONTACTS").Rows.Count)

        ' Each value is typed and focus then moves to the next field; the saved row shows the
        ' results: "o'brien" becomes O'Brien, "217.555.0100" becomes (217) 555-0100, the leading 1
        ' of the cell number is dropped, and "il" becomes IL.
        TypeAndLeave(f.txtLASTNAME, "o'brien", f.txtFIRSTNAME)
        TypeAndLeave(f.txtFIRSTNAME, "jane", f.txtHOMEPHONE)
        TypeAndLeave(f.txtHOMEPHONE, "217.555.0100", f.txtCELLPHONE)
        TypeAndLeave(f.txtCELLPHONE, "1 309 555 0199", f.txtADDRESS1)
        TypeAndLeave(f.txtADDRESS1, "12 mill road", f.txtSTATE)
        TypeAndLeave(f.txtSTATE, "il", f.txtZIP)
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Assert.Equal({"Contact Saved."}, Modal.Messages)
        Dim row As DataRow = Rows("SELECT * FROM CONTACTS").Rows(0)
        ' The first contact gets ID 1; TYPE P marks a personal contact and INACTIVE starts as N.
        Assert.Equal("1 O'Brien Jane (217) 555-0100 (309) 555-0199 12 Mill Road IL P N",
                     String.Join(" ", {row("CONTACT_ID"), row("LASTNAME"), row("FIRSTNAME"), row("HOMEPHONE"), row("CELLPHONE"), row("ADDRESS1"), row("STATE"), row("TYPE"), row("INACTIVE")}))

        ' A second contact gets MAX + 1; a business-only one keeps dashes for its names.
        Modal.Run(Sub() f.MENU_NEW.PerformClick())
        ' With only the company typed, the row gets TYPE B and dashes in place of the name fields.
        f.MENU_BUSINESS.PerformClick()
        TypeAndLeave(f.txtCOMPANY, "acme barns", f.txtWORKPHONE)
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        f.Close()
        ' The expected string appends company and B only for business rows, so row 1 reads "1
        ' O'Brien" and row 2 shows the dashes as its last name.
        Assert.Equal("1 O'Brien|2 -------- Acme Barns B", String.Join("|", Rows("SELECT * FROM CONTACTS ORDER BY CONTACT_ID").Rows.Cast(Of DataRow).Select(Function(r) r("CONTACT_ID") & " " & r("LASTNAME") & If(r("TYPE") = "B", " " & r("COMPANY") & " B", ""))))

        ' Loading the first again, editing and saving updates its row.
        f = OpenContacts(1)
        ' Opening on ID 1 loads the saved, already formatted values back into the fields.
        Assert.Equal("O'Brien", f.txtLASTNAME.Text)
        Assert.Equal("(309) 555-0199", f.txtCELLPHONE.Text)
        f.txtNOTES.Text = "Gate code 4411"
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        ' Still two rows: saving a loaded contact updates its row instead of inserting a new one.
        Assert.Equal(2, Rows("SELECT * FROM CONTACTS").Rows.Count)
        Assert.Equal("Gate code 4411", Rows("SELECT * FROM CONTACTS WHERE CONTACT_ID=1").Rows(0)("NOTES"))

        ' After the confirmation the row is not removed; INACTIVE becomes Y and the form is
        ' cleared.
        Modal.Run(Sub() f.MENU_DELETE.PerformClick())
        Assert.Equal({"Make Contact Inactive?"}, Modal.Messages)
        Assert.Equal("Y", Rows("SELECT * FROM CONTACTS WHERE CONTACT_ID=1").Rows(0)("INACTIVE"))
        Assert.Equal("", f.txtLASTNAME.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' Opens frmCONTACTS on a new contact and saves it under a last name; the contact gets ID 1.
    ''' </summary>
    Private Shared Function SavedContact(ByVal lastname As String) As frmCONTACTS
        ' Saved into an empty database, so the contact gets ID 1, which the callers' assertions on
        ' CONTACT_ID rely on.
        Dim f As frmCONTACTS = OpenContacts(0)
        f.txtLASTNAME.Text = lastname
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Return f
    End Function

    <Fact>
    Public Sub GroupsAreAddedRenamedDeletedTickedAndShownOnTheContact()
        Dim f As frmCONTACTS = OpenContacts(0)
        ' Group links need a saved contact ID, so on a new, unsaved contact the button only shows
        ' the message.
        Modal.Run(Sub() f.cmdGROUPSEARCH.PerformClick())
        Assert.Equal({"Please save this contact first before assigning groups!"}, Modal.Messages)
        f.Close()
        f = SavedContact("Doe")

        ' In the groups window: add three, rename one, delete one, tick two, OK. Each step runs
        ' from the window's own message loop so that the dialogs it opens are answered in turn.
        Dim adding As String = ""
        ' The callback runs once per dialog: for frmGROUPS it queues the steps and returns at
        ' once, while frmADDGROUP and frmRENAMEGROUP, opened by those steps, are filled in and
        ' confirmed on the spot.
        Answer(Sub() f.cmdGROUPSEARCH.PerformClick(),
            Function(d As Form)
                If TypeOf d Is frmGROUPS Then
                    Dim g As frmGROUPS = CType(d, frmGROUPS)
                    InDialog(g,
                        Sub()
                            For Each name As String In {"Crew", "Vendors", "Family"}
                                ' The frmADDGROUP branch reads this variable to know which name to
                                ' type for the MENU_ADD click in progress.
                                adding = name
                                g.MENU_ADD.PerformClick()
                            Next
                            g.lstGROUPS.SelectedItem = "Vendors"
                            g.MENU_RENAME.PerformClick()
                            g.lstGROUPS.SelectedItem = "Family"
                            g.MENU_DELETE.PerformClick()
                            ' The ticks come after the rename, so "Suppliers" is the renamed
                            ' "Vendors"; IndexOf finds each item by its text.
                            g.lstGROUPS.SetItemChecked(g.lstGROUPS.Items.IndexOf("Crew"), True)
                            g.lstGROUPS.SetItemChecked(g.lstGROUPS.Items.IndexOf("Suppliers"), True)
                            ' The user goes to another window and comes back: the ticks stay.
                            GetType(Form).GetMethod("OnActivated", System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).Invoke(g, {EventArgs.Empty})
                            g.cmdOK.PerformClick()
                        End Sub)
                    Return True
                End If
                If TypeOf d Is frmADDGROUP Then
                    CType(d, frmADDGROUP).txtGROUPNAME.Text = adding
                    CType(d, frmADDGROUP).cmdADD.PerformClick()
                    Return True
                End If
                If TypeOf d Is frmRENAMEGROUP Then
                    CType(d, frmRENAMEGROUP).txtNEWGROUPNAME.Text = "Suppliers"
                    CType(d, frmRENAMEGROUP).cmdCHANGE.PerformClick()
                    Return True
                End If
                Return False
            End Function)
        ' The delete confirmation is the only message box; adding and renaming went through their
        ' own dialogs.
        Assert.Equal({"Delete Group 'Family'?"}, Modal.Messages)
        Assert.Equal("Crew, Suppliers", f.lblGROUPS.Text)
        ' The LEFT JOIN would also list a group with no links; both groups left are linked to
        ' contact 1, and Family is gone.
        Assert.Equal("Crew 1|Suppliers 1", String.Join("|", Rows("SELECT GROUPNAME, CONTACT_ID FROM GROUPS LEFT JOIN GROUPLINK ON GROUPS.GROUP_ID = GROUPLINK.GROUP_ID ORDER BY GROUPNAME").Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1))))
        f.Close()
    End Sub

    <Fact>
    Public Sub SpecialDatesAreAddedListedAndRemoved()
        ' Under a day-first regional setting.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' en-GB reads dates day-first, so any date built from text in the local format would swap
        ' month and day, and the 1998-06-14 check below would fail.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            SpecialDates()
        Finally
            ' Restored in Finally so later tests run under the original culture.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

    Private Sub SpecialDates()
        Dim f As frmCONTACTS = SavedContact("Doe")
        ' Meanwhile another window (the time clock's contact picker) has picked contact 2.
        basMAIN.g_contact_id = 2
        Dim listed As New List(Of String)
        ' The dates must go to the contact the form shows (ID 1), not to the global now set to 2;
        ' the CONTACT_ID checked at the end is 1.
        Answer(Sub() f.cmdHOLIDAYS.PerformClick(),
            Function(d As Form)
                If Not TypeOf d Is frmCONTACTS_DATE Then Return False
                Dim h As frmCONTACTS_DATE = CType(d, frmCONTACTS_DATE)
                InDialog(h,
                    Sub()
                        ' An Add with no name yields "Please enter a persons name" and adds
                        ' nothing.
                        h.cmdAdd.PerformClick()
                        h.cboSPECIAL_OCCASION.SelectedIndex = 1
                        h.txtSPECIAL_NAME.Text = "Jane and John"
                        ' With month index 5 and day index 13 the stored date is 1998-06-14, so
                        ' the lists begin with January and day 1; the date is read back from the
                        ' table before the next Add.
                        h.cboMonth.SelectedIndex = 5
                        h.cboDay.SelectedIndex = 13
                        h.cboYear.SelectedItem = 1998
                        h.cmdAdd.PerformClick()
                        listed.Add(CDate(Rows("SELECT SPECIAL_DATE FROM CONTACTS_DATE").Rows(0)(0)).ToString("yyyy-MM-dd"))
                        h.cboSPECIAL_OCCASION.SelectedIndex = 0
                        h.txtSPECIAL_NAME.Text = "Jane"
                        ' Index 1 with index 28 is February 29, with no year chosen: the listing
                        ' leaves out the year and the row stores 1800 in SPECIAL_YEAR.
                        h.cboMonth.SelectedIndex = 1
                        h.cboDay.SelectedIndex = 28
                        h.cmdAdd.PerformClick()
                        listed.AddRange(h.ListBox1.Items.Cast(Of String))
                        ' The list holds the anniversary and the birthday; removing index 0 leaves
                        ' only the birthday, so the birthday line appears twice in listed.
                        h.ListBox1.SelectedIndex = 0
                        h.cmdRemove.PerformClick()
                        listed.AddRange(h.ListBox1.Items.Cast(Of String))
                        h.cmdClose.PerformClick()
                    End Sub)
                Return True
            End Function)
        Assert.Equal({"Please enter a persons name"}, Modal.Messages)
        Assert.Equal({"1998-06-14", "Wedding Aniversary - Jane and John - June 14, 1998", "Birthday - Jane - Feb 29", "Birthday - Jane - Feb 29"}, listed)
        ' Single also checks that exactly one row is left after the removal.
        Dim row As DataRow = Rows("SELECT * FROM CONTACTS_DATE").Rows.Cast(Of DataRow).Single()
        Assert.Equal("1 Birthday Jane 2 29 1800", String.Join(" ", {row("CONTACT_ID"), row("SPECIAL_OCCASION"), row("SPECIAL_NAME"), row("SPECIAL_MONTH"), row("SPECIAL_DAY"), row("SPECIAL_YEAR")}))
        f.Close()
    End Sub

    ''' <summary>
    ''' Saved contacts as frmCONTACTS leaves them: id, last name, first name, company, type,
    ''' inactive; and the group "Crew" holding contacts 1 and 3.
    ''' </summary>
    Private Shared Sub SeedContacts()
        ' Contact 3 has dashes for its names, as a business-only contact saved by the form does; 4
        ' is inactive; 5, with TYPE A, appears in both the individual and the business listings
        ' expected below.
        For Each c As String In {"1,'Adams','Ann','','P','N'", "2,'Baker','Bob','','P','N'", "3,'--------','--------','Acme Barns','B','N'",
                                 "4,'Allen','Al','','P','Y'", "5,'Moss','Mia','Moss Mills','A','N'"}
            basMAIN.execute_sql("INSERT INTO CONTACTS (CONTACT_ID,LASTNAME,FIRSTNAME,COMPANY,TYPE,INACTIVE,ZIP) VALUES (" & c & ",'')")
        Next
        ' The GROUPLINK rows below take this first group to have GROUP_ID 1.
        basMAIN.execute_sql("INSERT INTO GROUPS (GROUPNAME,GROUPTYPE) VALUES ('Crew','P')")
        basMAIN.execute_sql("INSERT INTO GROUPLINK (CONTACT_ID,GROUP_ID) VALUES (1,1)")
        basMAIN.execute_sql("INSERT INTO GROUPLINK (CONTACT_ID,GROUP_ID) VALUES (3,1)")
    End Sub

    ''' <summary>
    ''' The contact IDs the picker lists.
    ''' </summary>
    Private Shared Function Listed(ByVal p As frmSELECTCONTACT) As String
        ' The count label, then the IDs in the DataTable's own row order; a sort set on its
        ' DefaultView does not change that order.
        Return p.lblCNT.Text & ": " & String.Join(",", CType(p.DataGrid1.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(r) r("CONTACT_ID")))
    End Function

    <Fact>
    Public Sub PickerListsByGroupTypeAndTypedLetterAndThePickLoadsTheContact()
        SeedContacts()
        ' These have no ZIP stored.
        For Each c As String In {"6,'Mason'", "7,'Mills'", "8,'Moore'", "9,'Munro'", "10,'Myers'"}
            ' Contacts 6 to 10 leave ZIP NULL; thrown collects any exception the UI thread raises
            ' while the picker lists them, and it must stay empty.
            basMAIN.execute_sql("INSERT INTO CONTACTS (CONTACT_ID,LASTNAME,TYPE,INACTIVE) VALUES (" & c & ",'P','N')")
        Next
        Dim thrown As New List(Of Exception)
        Dim onthrow As Threading.ThreadExceptionEventHandler = Sub(s, e) thrown.Add(e.Exception)
        AddHandler Application.ThreadException, onthrow
        Dim f As frmCONTACTS = OpenContacts(0)
        Dim seen As New List(Of String)
        Dim envelopefor As String = Nothing
        Answer(Sub() f.cmdSELECT.PerformClick(),
            Function(d As Form)
                If TypeOf d Is frmENVELOPE Then
                    envelopefor = CType(d, frmENVELOPE).lblCONTACT_ID.Text
                    ' Close is posted rather than called, so it runs inside the envelope's own
                    ' modal loop once that has started.
                    d.BeginInvoke(New Action(AddressOf d.Close))
                    Return True
                End If
                If Not TypeOf d Is frmSELECTCONTACT Then Return False
                Dim p As frmSELECTCONTACT = CType(d, frmSELECTCONTACT)
                InDialog(p,
                    Sub()
                        seen.Add(p.Text & " " & Listed(p))
                        ' Sorted by last name the other way, as a second click on its header sorts
                        ' it, the envelope goes to the highlighted row.
                        CType(p.DataGrid1.DataSource, DataTable).DefaultView.Sort = "LASTNAME DESC"
                        ' The active individual contacts sorted descending start Myers, Munro, so
                        ' row 1 is Munro and the envelope is for contact 9.
                        p.DataGrid1.CurrentRowIndex = 1
                        p.cmdPRINTENV.PerformClick()
                        p.MENU_BUSINESS.PerformClick()
                        seen.Add(p.Text & " " & Listed(p))
                        ' The Crew filter keeps the current type: of the members 1 and 3, only 1
                        ' is an individual.
                        p.mnuGROUPS.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "Crew").PerformClick()
                        seen.Add(p.Text & " " & Listed(p))
                        p.mnuGROUPS.MenuItems.Cast(Of MenuItem).First(Function(m) m.Text = "*All Groups").PerformClick()
                        p.MENU_PERSONAL.PerformClick()
                        ' Each check is passed to PressKeys as the step that follows the keys;
                        ' after "m" only the last names starting with M are listed: 6, 7, 8, 5, 9,
                        ' 10.
                        PressKeys(p, "m", Sub()
                                           seen.Add(p.Text & " " & Listed(p))
                                           ' Enter after a letter that lists nobody picks nobody.
                                           PressKeys(p, "q Return", Sub()
                                                                        seen.Add(p.Text & " " & Listed(p))
                                                                        ' From the first M row, five Downs reach the sixth,
                                                                        ' Myers (10), and Return picks it, setting
                                                                        ' g_contact_id and loading Myers into frmCONTACTS.
                                                                        PressKeys(p, "m Down Down Down Down Down Return", Sub() p.Close())
                                                                    End Sub)
                                       End Sub)
                    End Sub)
                Return True
            End Function)
        ' First listing: all active individuals sorted by last name, Allen (4, inactive) left out;
        ' 5 shows among the individuals and also in the business listing.
        Assert.Equal({"Select Contact - *All Groups (Individual) 8: 1,2,6,7,8,5,9,10",
                      "Select Contact - *All Groups (Business) 2: 3,5",
                      "Select Contact - Crew (Individual) 1: 1",
                      "Select Contact - *All Groups (Individual) 6: 6,7,8,5,9,10",
                      "Select Contact - *All Groups (Individual) 0: "}, seen)
        RemoveHandler Application.ThreadException, onthrow
        Assert.Empty(thrown)
        Assert.Equal("9", envelopefor)
        Assert.Equal(10, basMAIN.g_contact_id)
        Assert.Equal("Myers", f.txtLASTNAME.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub ImportAddsTheFileAsABatchThePickerLists()
        SeedContacts()
        Dim csv As String = IO.Path.Combine(dir, "contacts.csv")
        ' The quoted fields hold commas and must come through whole; the header names the columns,
        ' and the Nickname column has no counterpart in the checks.
        IO.File.WriteAllText(csv, "LastName,FirstName,Company,WorkPhone,City,Nickname" & vbCrLf &
                                  "Ng,Tom,,(217) 555-0101,Peoria,Tommy" & vbCrLf &
                                  """Lee, Jr."",Sam,""Lee Lumber, Inc."",,Normal," & vbCrLf)
        Dim f As frmCONTACTS = OpenContacts(0)
        Assert.True(f.mnuIMPORT.Visible)
        Answer(Sub() f.mnuIMPORT.PerformClick(),
            Function(d As Form)
                If Not TypeOf d Is frmIMPORT Then Return False
                Dim m As frmIMPORT = CType(d, frmIMPORT)
                InDialog(m,
                    Sub()
                        ' The missing file and the blank batch name are each refused with their
                        ' own message, and nothing is imported, as the count checked below
                        ' confirms.
                        m.txtFILE.Text = IO.Path.Combine(dir, "none.csv")
                        m.txtBATCH.Text = "Spring 2026"
                        m.cmdIMPORT.PerformClick()
                        m.txtFILE.Text = csv
                        m.txtBATCH.Text = " "
                        m.cmdIMPORT.PerformClick()
                        Assert.Equal(0, Rows("SELECT * FROM CONTACTS WHERE IMPORTED='Y'").Rows.Count)
                        m.txtBATCH.Text = "Spring 2026"
                        m.cmdIMPORT.PerformClick()
                        m.cmdCLOSE.PerformClick()
                    End Sub)
                Return True
            End Function)
        Assert.Equal({"Please select a file to import.", "Please type in a batch name.", "2 contact(s) imported."}, Modal.Messages)
        ' New IDs continue after the seeded 1 to 5; Ng, without a company, becomes P and Lee, with
        ' one, B; a double space stands for an empty field.
        Assert.Equal("6 Ng Tom  (217) 555-0101 Peoria P Y Spring 2026|7 Lee, Jr. Sam Lee Lumber, Inc.  Normal B Y Spring 2026",
                     String.Join("|", Rows("SELECT * FROM CONTACTS WHERE IMPORTED='Y' ORDER BY CONTACT_ID").Rows.Cast(Of DataRow).Select(
                         Function(r) String.Join(" ", {r("CONTACT_ID"), r("LASTNAME"), r("FIRSTNAME"), r("COMPANY"), r("WORKPHONE"), r("CITY"), r("TYPE"), r("IMPORTED"), r("IMPORTBATCH")}))))

        Dim listed As String = ""
        Answer(Sub() f.cmdSELECT.PerformClick(),
            Function(d As Form)
                If Not TypeOf d Is frmSELECTCONTACT Then Return False
                Dim p As frmSELECTCONTACT = CType(d, frmSELECTCONTACT)
                InDialog(p,
                    Sub()
                        ' Once imported rows exist the Imported menu is visible, with one item per
                        ' batch; picking it lists only that batch.
                        listed = p.mnuIMPORTED.Visible & " "
                        p.mnuIMPORTED.MenuItems.Cast(Of MenuItem).Single(Function(i) i.Text = "Spring 2026").PerformClick()
                        listed &= p.Text & " " & ContactTests.Listed(p)
                        p.Close()
                    End Sub)
                Return True
            End Function)
        Assert.Equal("True Select Contact - Spring 2026 (Imported) 2: 6,7", listed)
        f.Close()
    End Sub

    <Fact>
    Public Sub ContactSheetPrintsNamePhonesAndGroups()
        SeedContacts()
        Dim f As frmCONTACTS = OpenContacts(1)
        ' The sheet is expected to hold these phone numbers as well as the seeded name as "Adams,
        ' Ann" and the group Crew from SeedContacts.
        f.txtHOMEPHONE.Text = "(217) 555-0100"
        f.txtWORKPHONE.Text = "(217) 555-0142"
        f.txtEXTENSION.Text = "12"
        Modal.Run(Sub() f.MENU_SAVE.PerformClick())
        Dim text As String = PrintedText(Sub() f.cmdPRINT.PerformClick())
        For Each part As String In {"Contact Information", "*Personal Contact*", "Adams, Ann", "(217) 555-0100", "(217) 555-0142", "12", "Groups for Contact", "Crew"}
            Assert.Contains(part, text)
        Next
        f.Close()

        ' From the contact picker: the highlighted business contact.
        basMAIN.execute_sql("UPDATE CONTACTS SET WORKPHONE='(309) 555-0177' WHERE CONTACT_ID=3")
        Dim p As New frmSELECTCONTACT
        p.Show()
        Application.DoEvents()
        ' The business listing holds 3 and 5; the sheet printed is Acme Barns, contact 3, which
        ' SeedContacts put in Crew.
        p.MENU_BUSINESS.PerformClick()
        text = PrintedText(Sub() p.cmdPRINT.PerformClick())
        For Each part As String In {"*Business Contact*", "Acme Barns", "(309) 555-0177", "Crew"}
            Assert.Contains(part, text)
        Next
        p.Close()
    End Sub
End Class
