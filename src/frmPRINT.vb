''' <summary>
''' Prints contact sheets, invoices (optionally followed by a time-clock report), multi-invoice
''' listings, time-clock reports, envelopes and mailing labels through the form's print documents. A
''' caller fills the public fields, sets myreportname and shows the form; the Activated handler asks
''' for a printer when needed, previews or prints the matching document, then closes the form. Each
''' PrintPage handler first calls P_PRINTERUNITS, sets a font family with P_SETFONT, and then lays
''' text out with P_PRINT and P_BOXPRINT, which share the vertical cursor mycurrenty so that passing
''' mycurrenty as the y position stacks lines. Multi-page reports keep their place between PrintPage
''' calls in currow, pagenum and printinv, which their BeginPrint handlers reset. Data comes from
''' OleDb queries on g_database_name through the shared adapter da and the tables dt to dt4.
''' </summary>
Public Class frmPRINT

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Page counter. The contact and multi-invoice BeginPrint handlers reset it to 0,
    ''' PRINT_TIMECLOCK_BEGIN sets it to 1, and the pages that show a number add one to it.
    ''' </summary>
    Private pagenum As Long
    ''' <summary>
    ''' Total pages shown in the multi-invoice footer, worked out in pdMULTIINVOICE_BeginPrint.
    ''' </summary>
    Private pagecount As Long
    Dim p_functioncall As String
    ''' <summary>
    ''' Shared adapter, created with empty command text and connection string. Every query sets both
    ''' of them before Fill, and parameterized queries clear Parameters before and after so later
    ''' queries carry none.
    ''' </summary>
    Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("", "")
    ''' <summary>
    ''' Holds the time-clock detail rows between pages of that report; the contact page and the
    ''' label list reuse it for their own queries.
    ''' </summary>
    Dim dt As DataTable = New DataTable()
    ''' <summary>
    ''' Contact row for the time-clock page header.
    ''' </summary>
    Dim dt2 As DataTable = New DataTable()
    ''' <summary>
    ''' Per-phase time-clock totals (the TIMECLOCK_SQL query built with True), matched to quoted
    ''' phases by PROJECT_PHASE and read for HOURS and TOT.
    ''' </summary>
    Dim dt3 As DataTable = New DataTable()
    ''' <summary>
    ''' Quoted project phases for the contact and project, with EST_HOURS.
    ''' </summary>
    Dim dt4 As DataTable = New DataTable()
    ''' <summary>
    ''' Rows for the multi-invoice listing, supplied by the caller before printing; read by the
    ''' column names InvoiceNum, InvoiceDate, Company, LastName, FirstName and TotalforInv.
    ''' </summary>
    Friend dtpass As DataTable
    Dim dr, dr2, dr3, dr4 As DataRow
    ''' <summary>
    ''' Vertical print cursor. P_PRINT sets it to the y it was given and, unless the flags hold ";",
    ''' adds one font height, so the next call with mycurrenty lands on the next line.
    ''' </summary>
    Dim mycurrenty As Long
    Dim prfont As Font
    ''' <summary>
    ''' Font family used by every Font that P_PRINT and P_BOXPRINT create; each page handler must
    ''' set it through P_SETFONT before printing.
    ''' </summary>
    Private myfontname As String
    ''' <summary>
    ''' Set to 0 by P_SETFONT; the size of each printed string comes from the size argument of that
    ''' call.
    ''' </summary>
    Private myfontsize As Long
    ''' <summary>
    ''' Index of the next item to print. The time-clock report counts up from 0 in dt, the
    ''' multi-invoice listing counts down from its last row, and the labels index mylabels.
    ''' </summary>
    Private currow As Long
    ''' <summary>
    ''' Stage of an invoice job: 0 while the invoice page is due, 1 when the attached time-clock
    ''' report still has to be loaded, 2 once its pages are under way.
    ''' </summary>
    Private printinv As Long
    ''' <summary>
    ''' Heading and criteria lines centred at the top of each multi-invoice page.
    ''' </summary>
    Friend mytitle As String
    Friend mycriteria As String
    '
    ' Variables for printing with PrintPage event
    '
    Public mycontact_id As Long
    ''' <summary>
    ''' Invoice to print; PRINT_INVOICE overwrites it with the INVNO read back from the row.
    ''' </summary>
    Public myinvno As Long
    ''' <summary>
    ''' Chooses the document in the Activated handler: CONTACT, INVOICE, MULTIINVOICE, TIMECLOCK,
    ''' ENVELOPE or MAILINGLABELS. Any other value prints nothing and the form closes.
    ''' </summary>
    Public myreportname As String
    ''' <summary>
    ''' True shows the print preview dialog; False prints straight to the printer and lets
    ''' P_PRINTERUNITS change the units under Mono.
    ''' </summary>
    Public mypreview As Boolean
    ''' <summary>
    ''' Letters read with InStr: U drops the unit price column, H and C print the in-house or
    ''' customer copy line, and S prints a signature line instead of the thank-you line.
    ''' </summary>
    Public myinvtype As String
    ''' <summary>
    ''' When blank and not previewing, the Activated handler asks for a printer and keeps only the
    ''' name that was chosen.
    ''' </summary>
    Public myprintername As String
    Public myprintcaption As String
    ''' <summary>
    ''' Non-blank makes an invoice job continue with a time-clock report, whose options
    ''' TIMECLOCK_PARSE reads from this string. It must not be Nothing, because the invoice handler
    ''' calls Trim on it.
    ''' </summary>
    Public myattachtc As String
    Public mytc_datefrom As String
    Public mytc_dateto As String
    ''' <summary>
    ''' True only when a phase other than "(All)" was chosen; passed to TIMECLOCK_SQL with the
    ''' project and phase.
    ''' </summary>
    Public mytc_filtproj As Boolean
    Public mytc_project As String
    Public mytc_project_phase As String
    ''' <summary>
    ''' ALL, DATERANGE and WEEK change the subtitle of the time-clock report.
    ''' </summary>
    Public mytc_opt As String
    Public mytc_opt2 As String
    ''' <summary>
    ''' "Y" limits the phase summary to phases that have hours.
    ''' </summary>
    Public mytc_workedon As String
    ''' <summary>
    ''' Recipient lines for the envelope, and for labels when neither myenv_all nor myenv_mycompany
    ''' is set.
    ''' </summary>
    Public myenv_name As String
    Public myenv_attention As String
    Public myenv_address1 As String
    Public myenv_address2 As String
    Public myenv_csz As String
    ''' <summary>
    ''' Labels repeat the company's own address 30 times.
    ''' </summary>
    Public myenv_mycompany As Boolean
    ''' <summary>
    ''' Labels are printed for every active contact.
    ''' </summary>
    Public myenv_all As Boolean
    ''' <summary>
    ''' The lines of each mailing label to print; currow is the next one.
    ''' </summary>
    Private mylabels As New List(Of String())
    ''' <summary>
    ''' The contact sheet is always a single page.
    ''' </summary>
    Private Sub pdCONTACT_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdCONTACT.BeginPrint
        pagenum = 0
    End Sub
    ''' <summary>
    ''' Draws one contact sheet. It loads the contact by mycontact_id, joins its group names into
    ''' one string, and prints labelled fields in an order that depends on the contact type,
    ''' followed by wrapped boxes for the notes and the groups.
    ''' </summary>
    Private Sub pdCONTACT_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdCONTACT.PrintPage
        P_PRINTERUNITS(e)
        Dim recordno As Integer
        Dim groups As String
        Dim zmailaddr1 As String
        Dim zmailaddr2 As String
        Dim zcity As String
        Dim zcountry As String
        Dim zcompany As String
        Dim zcellphone As String
        Dim zhomephone As String
        Dim zpager As String
        Dim zextension As String
        Dim zfaxno As String
        Dim zstate As String
        Dim zemail As String
        Dim znotes As String
        Dim sales As String
        Dim zdontshowunit As String
        Dim zlastname As String
        Dim zfirstname As String
        Dim zimported As String
        Dim ztype As String
        Dim zworkphone As String
        Dim zzip As String
        Dim grp_s1 As Long = 30
        Dim grp_s2 As Long = 10
        Dim sTEXT As String

        Dim sSQL As String

        sSQL = "SELECT * FROM CONTACTS WHERE CONTACT_ID  = " & Me.mycontact_id
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = sSQL
        da.Fill(dt)
        ' With no contact the message is shown and the job ends after this empty page.
        If dt.Rows.Count = 0 Then
            MsgBox("Can't Find Contact", MsgBoxStyle.OKOnly)
            e.HasMorePages = False
            Exit Sub
        End If
        dr = dt.Rows(0)
        ' The id read back from the row replaces the field.
        mycontact_id = dr.Item("CONTACT_ID")
        zlastname = FN(dr.Item("LASTNAME"))
        zfirstname = FN(dr.Item("FIRSTNAME"))
        zcompany = FN(dr.Item("COMPANY"))
        zhomephone = FN(dr.Item("HOMEPHONE"))
        zcellphone = FN(dr.Item("CELLPHONE"))
        zworkphone = FN(dr.Item("WORKPHONE"))
        zextension = FN(dr.Item("EXTENSION"))
        zfaxno = FN(dr.Item("FAXNO"))
        zpager = FN(dr.Item("PAGER"))
        zemail = FN(dr.Item("EMAILADDRESS"))
        zmailaddr1 = FN(dr.Item("ADDRESS1"))
        zmailaddr2 = FN(dr.Item("ADDRESS2"))
        zcity = FN(dr.Item("CITY"))
        zstate = FN(dr.Item("STATE"))
        zzip = FN(dr.Item("ZIP"))
        zcountry = FN(dr.Item("COUNTRY"))
        ztype = FN(dr.Item("TYPE"))
        znotes = FN(dr.Item("NOTES"))
        sales = FN(dr.Item("SALESPERSON"))
        zdontshowunit = FN(dr.Item("DONTSHOWUNIT"))
        zimported = FN(dr.Item("IMPORTED"))

        '
        ' Get the groups for the contact
        '
        sSQL = "SELECT A.CONTACT_ID, B.GROUPNAME FROM GROUPLINK A, GROUPS B WHERE A.CONTACT_ID  = " & Me.mycontact_id
        sSQL &= " AND A.GROUP_ID=B.GROUP_ID"
        ' Clearing the columns as well as the rows stops the CONTACTS schema from staying in dt,
        ' so Fill builds only the join's columns.
        dt.Columns.Clear()
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = sSQL
        da.Fill(dt)
        groups = ""
        If dt.Rows.Count > 0 Then
            ' Names are joined with ", " and nothing follows the last one; rows A, B and C give
            ' "A, B, C".
            For recordno = 0 To dt.Rows.Count - 1
                dr = dt.Rows(recordno)
                groups = groups & FN(dr.Item("GROUPNAME")) ' concatinate a string in the loop 
                If recordno < dt.Rows.Count - 1 Then
                    groups = groups & ", "
                End If
            Next
        End If

        P_SETFONT("Arial")
        ' An x of -1 centres the title across the page at y 30.
        P_PRINT(e, "Contact Information", -1, grp_s1, 17, "BU")
        sTEXT = "Test"
        ' Only the codes B, P and A have a heading; any other type keeps "Test".
        Select Case ztype
            Case "B"
                sTEXT = "*Business Contact*"
            Case "P"
                sTEXT = "*Personal Contact*"
            Case "A"
                sTEXT = "*Business/Personal Contact*"
        End Select
        ' Body starts at y 75; each later line is placed from the cursor.
        mycurrenty = 75
        P_PRINT(e, sTEXT, grp_s1 + 10, mycurrenty, 12, "BU")
        ' Personal contacts list the name and home phone first; every other type leads with the
        ' company and puts the home phone last.
        If ztype = "P" Then
            ' The ";" flag draws the bold label but leaves the cursor at this line's y, so the
            ' value printed next shares the line and then moves the cursor down.
            P_PRINT(e, "Contact:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zlastname & ", " & zfirstname, grp_s1 + 85, mycurrenty, 12, "")
            P_PRINT(e, "Company Name:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zcompany, grp_s1 + 150, mycurrenty, 12, "")
            P_PRINT(e, "Home #:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zhomephone, grp_s1 + 85, mycurrenty, 12, "")
            P_PRINT(e, "Cell #/2nd #:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zcellphone, grp_s1 + 120, mycurrenty, 12, "")
            P_PRINT(e, "Business #:", grp_s1 + 10, mycurrenty, 12, "B;")
            ' ";" keeps the business number and the extension on one line, with the extension
            ' label at x 275.
            P_PRINT(e, zworkphone, grp_s1 + 120, mycurrenty, 12, ";")
            P_PRINT(e, "Ext: ", grp_s1 + 245, mycurrenty, 12, "B;")
            P_PRINT(e, zextension, grp_s1 + 280, mycurrenty, 12, "")
            P_PRINT(e, "Fax #: ", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zfaxno, grp_s1 + 85, mycurrenty, 12, "")
            P_PRINT(e, "Pager #: ", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zpager, grp_s1 + 85, mycurrenty, 12, "")
        Else
            P_PRINT(e, "Company Name:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zcompany, grp_s1 + 150, mycurrenty, 12, "")
            P_PRINT(e, "Contact:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zlastname & ", " & zfirstname, grp_s1 + 85, mycurrenty, 12, "")
            P_PRINT(e, "Cell #/2nd #:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zcellphone, grp_s1 + 120, mycurrenty, 12, "")
            P_PRINT(e, "Business #:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zworkphone, grp_s1 + 120, mycurrenty, 12, ";")
            P_PRINT(e, "Ext: ", grp_s1 + 245, mycurrenty, 12, "B;")
            P_PRINT(e, zextension, grp_s1 + 280, mycurrenty, 12, "")
            P_PRINT(e, "Fax #: ", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zfaxno, grp_s1 + 85, mycurrenty, 12, "")
            P_PRINT(e, "Pager #: ", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zpager, grp_s1 + 85, mycurrenty, 12, "")
            P_PRINT(e, "Home #:", grp_s1 + 10, mycurrenty, 12, "B;")
            P_PRINT(e, zhomephone, grp_s1 + 85, mycurrenty, 12, "")
        End If
        P_PRINT(e, "Mailing Address: ", grp_s1 + 10, mycurrenty, 12, "B;")
        P_PRINT(e, zmailaddr1, grp_s1 + 150, mycurrenty, 12, "")
        ' The second address line is printed only when TLEN reports any text.
        If TLEN(zmailaddr2) > 0 Then
            P_PRINT(e, zmailaddr2, grp_s1 + 150, mycurrenty, 12, "")
        End If
        P_PRINT(e, zcity & ", " & zstate & "  " & zzip & " " & zcountry, grp_s1 + 150, mycurrenty, 12, "")
        P_PRINT(e, "Email Address: ", grp_s1 + 10, mycurrenty, 12, "B;")
        P_PRINT(e, zemail, grp_s1 + 140, mycurrenty, 12, "")
        ' An empty string with no ";" only moves the cursor down one bold line, giving a spacer.
        P_PRINT(e, "", grp_s1 + 10, mycurrenty, 12, "B")
        P_PRINT(e, "Additional Notes for Contact", grp_s1 + 10, mycurrenty, 12, "BU")
        ' Notes wrap to 650 units wide, and P_BOXPRINT leaves the cursor below the last wrapped
        ' line.
        P_BOXPRINT(e, znotes, grp_s1 + 10, mycurrenty, 650, 12, "")
        P_PRINT(e, "", grp_s1 + 10, mycurrenty, 12, "B")
        P_PRINT(e, "Groups for Contact", grp_s1 + 10, mycurrenty, 12, "BU")
        P_BOXPRINT(e, groups, grp_s1 + 10, mycurrenty, 650, 12, "")

        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Moves the form off the left edge of the screen while it drives printing. A logo that fails
    ''' to load is ignored and PictureBox1 keeps whatever image it had.
    ''' </summary>
    Private Sub frmPRINT_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0 - Me.Width
        Try
            PictureBox1.Image = System.Drawing.Image.FromFile(g_my_companylogo)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Called first by every page handler. Mono's printer places text a point per unit but lines a
    ''' hundredth of an inch per unit; in points scaled to hundredths both land where the layout
    ''' puts them (text at 72%). The preview needs no change.
    ''' </summary>
    Private Sub P_PRINTERUNITS(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If Not mypreview AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            ' 0.72 turns hundredths of an inch into points: a layout x of 100 becomes 72 points,
            ' which is one inch, the same place 100 hundredths would give.
            e.Graphics.ScaleTransform(0.72F, 0.72F)
        End If
    End Sub

    ''' <summary>
    ''' Sets the font family for the P_PRINT and P_BOXPRINT calls that follow.
    ''' </summary>
    Private Sub P_SETFONT(ByVal p_fontname As String)
        myfontname = p_fontname
        myfontsize = 0
    End Sub

    ''' <summary>
    ''' Draws one string at (p_x, p_y). Flag letters I, B and U set italic, bold and underline; ";"
    ''' keeps the cursor on this line; X only measures, neither drawing nor moving the cursor, and
    ''' returns the y one font height below mycurrenty. Only p_x of -1 (centre) or at least 0 is
    ''' handled, and without X the function returns 0.
    ''' </summary>
    Private Function P_PRINT(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal p_text As String, ByVal p_x As Long, ByVal p_y As Long, ByVal p_fontsize As Long, ByVal p_flags As String) As Long
        Dim myfontsmall As Font
        Dim myfontxx As Font
        Dim myfontstylex As FontStyle
        myfontstylex = FontStyle.Regular
        If InStr(p_flags, "I") > 0 Then
            myfontstylex = myfontstylex Or FontStyle.Italic
        End If
        If InStr(p_flags, "B") > 0 Then
            myfontstylex = myfontstylex Or FontStyle.Bold
        End If
        If InStr(p_flags, "U") > 0 Then
            myfontstylex = myfontstylex Or FontStyle.Underline
        End If
        If p_x >= 0 Then
            ' A new font for each call, disposed of at the end.
            myfontxx = New Font(myfontname, p_fontsize, myfontstylex)
            If InStr(p_flags, "X") = 0 Then
                e.Graphics.DrawString(p_text, myfontxx, Brushes.Black, p_x, p_y)
            End If
        End If
        If p_x = -1 Then
            Dim TextWidth As SizeF
            myfontxx = New Font(myfontname, p_fontsize, myfontstylex)
            TextWidth = e.Graphics.MeasureString(p_text, myfontxx) ' used to get the textwidth
            ' Centres on the full page width; for example, a width of 850 with a 200-wide string
            ' gives x = 325. (Mono's PageSettings.Bounds is the margin box, PageBounds the page.)
            p_x = (e.PageBounds.Width - TextWidth.Width) / 2 ' used to center the text
            If InStr(p_flags, "X") = 0 Then
                e.Graphics.DrawString(p_text, myfontxx, Brushes.Black, p_x, p_y)
            End If

        End If

        ' With X the result is based on mycurrenty, not p_y: with the cursor at 500 and a 13-unit
        ' font it returns 513, and PRINT_TIMECLOCK subtracts the cursor from this to get a line
        ' height.
        If InStr(p_flags, "X") > 0 Then
            P_PRINT = mycurrenty + myfontxx.Height
        Else
            ' Without X the cursor always moves to p_y first, so a call with a fixed y moves the
            ' cursor there.
            mycurrenty = p_y
            If InStr(p_flags, ";") = 0 Then
                mycurrenty += myfontxx.Height
            End If
        End If
        myfontxx.Dispose()
    End Function
    ''' <summary>
    ''' Wraps p_text to p_lgth units with P_TEXTWRAP and draws the lines one font height apart from
    ''' p_y, returning the y below the last line. For example, three lines in a 16-unit font from y
    ''' 300 return 348. X measures without drawing; the cursor moves to the result only when the
    ''' flags hold neither ";" nor X.
    ''' </summary>
    Private Function P_BOXPRINT(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal p_text As String, ByVal p_x As Long, ByVal p_y As Long, ByVal p_lgth As Long, ByVal p_fontsize As Long, ByVal p_flags As String) As Long
        Dim ret_y As Long
        Dim ii As Long
        Dim myfontstylex As FontStyle
        Dim myfontxx As Font
        ' Room for 101 wrapped lines; P_TEXTWRAP makes it longer when the text needs more.
        Dim myarray(100) As String
        Dim jmax As Long
        myfontstylex = FontStyle.Regular
        If InStr(p_flags, "I") > 0 Then
            myfontstylex = myfontstylex Or FontStyle.Italic
        End If
        If InStr(p_flags, "B") > 0 Then
            myfontstylex = myfontstylex Or FontStyle.Bold
        End If
        If InStr(p_flags, "U") > 0 Then
            myfontstylex = myfontstylex Or FontStyle.Underline
        End If
        myfontxx = New Font(myfontname, p_fontsize, myfontstylex)
        ' myarray goes by reference, so P_TEXTWRAP can make it longer for long text.
        jmax = P_TEXTWRAP(e, p_text, myfontxx, p_lgth, myarray)
        ret_y = p_y
        If jmax = 1 Then
            If InStr(p_flags, "X") = 0 Then
                e.Graphics.DrawString(myarray(0), myfontxx, Brushes.Black, p_x, ret_y) ' used to write on paper
            End If
            ret_y += myfontxx.Height
        Else
            For ii = 0 To jmax - 1
                If InStr(p_flags, "X") = 0 Then
                    e.Graphics.DrawString(myarray(ii), myfontxx, Brushes.Black, p_x, ret_y) ' used to write on paper
                End If
                ret_y += myfontxx.Height
            Next
        End If
        ' Both tests must pass: ";" or X alone leaves mycurrenty where it was.
        If InStr(p_flags, ";") = 0 And InStr(p_flags, "X") = 0 Then
            mycurrenty = ret_y
        End If
        myfontxx.Dispose()
        Return ret_y


    End Function
    ''' <summary>
    ''' Splits p_st into lines no wider than p_maxwid, as measured on e.Graphics with fnt. It stores
    ''' them from p_arr(0) and returns the number of lines, making the caller's array longer when
    ''' the lines need it.
    ''' </summary>
    Private Function P_TEXTWRAP(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal p_st As String, ByVal fnt As Font, ByVal p_maxwid As Long, ByRef p_arr() As String) As Long
        ' Example of Call 
        '
        ' jmax = P_TEXTWRAP(e, mynotes, prfont, 150, myarray)
        ' At Exit jmax contains the number of lines, myarray contains the lines
        ' In this example no more than 150 pixels wide per line, 
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim ic As Integer
        Dim myst As String
        '
        p_st = p_st.Replace(vbCr, " ")
        p_st = p_st.Replace(vbLf, " ")

        ' Text that fits, including an empty string, is returned as one line with no added space.
        If e.Graphics.MeasureString(p_st, fnt).Width <= p_maxwid Then ' Does the input fit on a single line?
            p_arr(0) = p_st
            Return 1
        Else
            ' The added space gives the last word a break point: once the prefix one character
            ' shorter than the text fits, everything but this space fits.
            p_st = p_st + " "  ' add a space at the end
            ' Every line takes at least one character, so this many entries always suffice.
            If UBound(p_arr) < p_st.Length Then ReDim Preserve p_arr(p_st.Length)
            k = 0
            ' Tries prefixes from longest to shortest and takes the first that fits. After a line
            ' is cut, i is set to the length of the rest, and Next then lowers it by one, so the
            ' first prefix tried leaves out the trailing space.
            For i = p_st.Length To 1 Step -1
                myst = Microsoft.VisualBasic.Left(p_st, i)
                If e.Graphics.MeasureString(myst, fnt).Width <= p_maxwid Then ' Does this fit on a line?
                    ' The rest, apart from its trailing space, fits, so it becomes the last line.
                    If i + 1 = p_st.Length Then ' is this at the true end of text?
                        p_arr(k) = p_st
                        Return k + 1
                    End If
                    ic = 0
                    Try
                        ' For a prefix that ends mid-word, looks back up to 15 characters for a
                        ' space. With "hello world" as the prefix, the space is 5 back, so the
                        ' line is "hello " and the rest begins at "world". If no space is found
                        ' the word is split at the width. Mid with a start of 0 throws once the
                        ' look-back passes the first character; the Catch leaves ic as it was.
                        If Mid(myst, myst.Length, 1) <> " " Then ' is the last character of the string a space?
                            For j = 1 To 15
                                If Mid(myst, myst.Length - j, 1) = " " Then  ' Test next previous space
                                    ic = j
                                    Exit For
                                End If
                            Next
                        End If
                    Catch
                    End Try
                    p_arr(k) = Mid(myst, 1, myst.Length - ic)
                    ' The rest starts right after the characters stored as this line.
                    p_st = Mid(p_st, i + 1 - ic, p_st.Length) ' parse the text of the string we have processed
                    i = p_st.Length
                    If i = 0 Then Return k
                    k += 1
                End If
            Next
        End If
        ' Reached when no prefix of the rest fits; k counts the lines stored so far.
        Return k


    End Function
    ''' <summary>
    ''' Pads p_st on the left with spaces until its measured width reaches p_maxwid, so drawn at x
    ''' it ends near x + p_maxwid. The last space can carry it slightly past the width, and text
    ''' already that wide comes back unchanged.
    ''' </summary>
    Private Function P_TEXTRJUST(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal p_st As String, ByVal fnt As Font, ByVal p_maxwid As Long) As String
        Dim mywidth As Single
        mywidth = e.Graphics.MeasureString(p_st, fnt).Width
        If mywidth >= p_maxwid Then Return p_st
        While mywidth < p_maxwid
            p_st = " " & p_st
            mywidth = e.Graphics.MeasureString(p_st, fnt).Width
        End While
        Return p_st
    End Function
    ''' <summary>
    ''' Position in the string for P_GETNEXTWORD, kept between calls; ss is set by P_GETNEXTLINE
    ''' when it is empty.
    ''' </summary>
    Dim ff As Integer
    Dim ss As String
    ''' <summary>
    ''' Joins words from P_GETNEXTWORD until the line holds at least lgth characters (a count, not a
    ''' measured width) or the text runs out, and returns it trimmed. "one two three" with lgth 5
    ''' gives "one two", since "one" has only 3 characters and the next word brings it to 7.
    ''' </summary>
    Private Function P_GETNEXTLINE(ByVal st As String, ByVal lgth As Long, Optional ByVal reset As Boolean = False) As String
        If ss = "" Then ss = st
        Dim sb As String = ""
        Dim s As String = P_GETNEXTWORD(st, lgth, reset)
        While s <> ""
            sb = sb & s
            If sb.Length >= lgth Then Return sb.Trim
            s = P_GETNEXTWORD(st, lgth, False)
        End While
        Return sb.Trim
    End Function
    ''' <summary>
    ''' Returns the characters from ff up to the next whitespace, after first taking any run of
    ''' characters that are not letters or digits, such as spaces or an opening bracket, and leaves
    ''' ff just past them. Returns "" at the end of the text; reset starts again at 0.
    ''' </summary>
    Private Function P_GETNEXTWORD(ByVal st As String, ByVal lgth As Long, Optional ByVal reset As Boolean = False) As String
        Dim s As String
        If reset = True Then ff = 0
        If ff >= st.Length Then Return ""
        While Char.IsLetterOrDigit(st.Chars(ff)) = False
            s = s & st.Chars(ff)
            ff += 1
            If ff >= st.Length Then Return s
        End While
        While Char.IsWhiteSpace(st.Chars(ff)) = False
            s = s & st.Chars(ff)
            ff += 1
            If ff >= st.Length Then Return s
        End While
        Return s
    End Function
    ''' <summary>
    ''' Draws one invoice page: the logo and company block, the customer and invoice-date boxes, a
    ''' line-item grid down to y 900, the totals, the notes and the footer. Every detail row is
    ''' drawn on this page. It returns False both when done and after a missing-record message, so
    ''' the invoice itself always takes one page.
    ''' </summary>
    Private Function PRINT_INVOICE(ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        Dim mybitmap As Bitmap = New Bitmap(PictureBox1.Image)
        Dim i As Object
        Dim myunitprice As String
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter("", "")
        Dim dr As DataRow
        Dim dt As DataTable = New DataTable()
        Dim dt2 As DataTable = New DataTable()
        Dim mystring As String
        Dim tbamount1, mycontact, invtotal, amtpaid As Object
        Dim tblocation1, tbaddress1, tbaddress2, tbcity, tbstate, tbphone, tbinvno, tbinvdate, tbsales, tbinvname, tbpayterms As Object
        Dim tbzip As Object
        Dim tbcountry, tbcompany, tbtaxpct, tbtax, tbshipping, tlinetotal, tbnotestitle, tbleavetotalblank, tbnotes, mytotalamount As Object
        Dim tbsc As Object
        Dim tbsigned, tblastname, tbfirstname, tcdate As Object
        Dim mytipo As String
        Dim tbordernum As Object
        Dim x, tbtype, xPRINTED, xWORKORDER As Object
        Dim prfont As Font = New Font("Arial", 10, FontStyle.Regular)
        Dim prfontbold As Font = New Font("Arial", 10, FontStyle.Bold)
        Dim ycur2 As Long, ycopy As Long, mybottom As Long, maxnotelines As Long
        Dim prfontsmall As Font
        Dim sSQL As String
        sSQL = "SELECT * FROM INVOICE WHERE INVNO  = " & myinvno
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = sSQL
        da.Fill(dt)
        If dt.Rows.Count = 0 Then
            MsgBox("Can't Find Invoice", MsgBoxStyle.OKOnly)
            Return False
        End If

        dr = dt.Rows(0)
        ' Both ids are replaced from the row; mycontact_id then selects the contact here and, for
        ' an attached report, the time-clock rows.
        myinvno = dr.Item("INVNO")
        mycontact_id = dr.Item("CONTACT_ID")
        tbinvdate = dr.Item("INVDATE")
        tbinvname = FN(dr.Item("INVNAME"))
        tbpayterms = FN(dr.Item("PAYTERMS"))
        tbsc = dr.Item("SALESCOMM")
        tbsales = dr.Item("SALESCODE")
        tlinetotal = dr.Item("SUBTOTAL")
        tbshipping = dr.Item("SHIPPING")
        tbtaxpct = dr.Item("TAXPCT")
        tbtax = dr.Item("TAX")
        mytotalamount = dr.Item("TOTALAMOUNT")
        amtpaid = dr.Item("AMTPAID")
        tbnotestitle = dr.Item("NOTESTITLE")
        tbnotes = dr.Item("NOTES")
        tbleavetotalblank = dr.Item("LEAVETOTALBLANK")
        tbsigned = dr.Item("SIGNED")
        tbordernum = dr.Item("WORKORDER")
        xPRINTED = dr.Item("PRINTED")
        ' Detail lines come in LIPOSITION order.
        sSQL = "SELECT * FROM INVDETAILS WHERE INVNO = " & myinvno & " ORDER BY LIPOSITION"
        dt2.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = sSQL
        da.Fill(dt2)

        sSQL = "SELECT * FROM CONTACTS WHERE CONTACT_ID = " & mycontact_id
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = sSQL
        da.Fill(dt)

        If dt.Rows.Count = 0 Then
            MsgBox("Can't Find Contact", MsgBoxStyle.OKOnly)
            Return False
        End If
        dr = dt.Rows(0)

        tbcompany = FN(dr.Item("COMPANY"))
        tblastname = FN(dr.Item("LASTNAME"))
        tbfirstname = FN(dr.Item("FIRSTNAME"))
        tbtype = FN(dr.Item("TYPE"))
        '
        If tbtype <> "P" Then
            mycontact = tbcompany
            tbinvname = tbfirstname & " " & tblastname
            tbphone = FN(dr.Item("WORKPHONE"))
        Else
            mycontact = tblastname & ", " & tbfirstname
            tbinvname = ""
            tbphone = FN(dr.Item("HOMEPHONE"))
        End If

        tblocation1 = FN(dr.Item("ADDRESS1"))
        tbaddress1 = FN(dr.Item("ADDRESS2"))
        tbcity = FN(dr.Item("CITY"))
        tbstate = FN(dr.Item("STATE"))
        tbzip = FN(dr.Item("ZIP"))
        tbcountry = FN(dr.Item("COUNTRY"))

        P_SETFONT("Arial")

        mycurrenty = 53
        Dim xx As Long
        ' The logo is drawn only when Dir finds the file, compared by name without case. It is
        ' scaled to 90 high with its shape kept: a 300 x 150 image gives a ratio of 150 / 90, so
        ' it is 180 wide and the text starts at x 225.
        If UCase(Dir(g_my_companylogo)) = UCase(GET_FILE_FROM_PATH(g_my_companylogo)) Then
            Dim ratio As Double = PictureBox1.Image.Height / 90
            Dim logowidth As Integer = Int(PictureBox1.Image.Width / ratio)
            e.Graphics.DrawImage(mybitmap, 35, 50, logowidth, 90)
            xx = logowidth + 45
            ' Company name in 20 point, 2 units left of the address lines, which follow it through
            ' the cursor.
            P_PRINT(e, g_my_company, xx - 2, mycurrenty, 20, "")
            P_PRINT(e, g_my_address, xx, mycurrenty, 10, "")
            P_PRINT(e, g_my_city & ", " & g_my_state & " " & g_my_zip, xx, mycurrenty, 10, "")
            P_PRINT(e, "Phone: " & g_my_businessphone, xx, mycurrenty, 10, "")
        Else
            xx = 35
            P_PRINT(e, g_my_company, xx - 2, mycurrenty, 20, "")
            P_PRINT(e, g_my_address, xx, mycurrenty, 10, "")
            P_PRINT(e, g_my_city & ", " & g_my_state & " " & g_my_zip, xx, mycurrenty, 10, "")
            P_PRINT(e, "Phone: " & g_my_businessphone, xx, mycurrenty, 10, "")
        End If
        ' Fixed spot at the top right; the cursor moves to just below it.
        P_PRINT(e, "Invoice No. " & myinvno, 640, 60, 12, "B")
        Dim rule_y As Long
        ' Rules: a 4-unit-thick band at y 160 to 163 and a 2-unit band at 166 to 167, each split
        ' into two parts with a gap from 635 to 735 for the 18-point "Invoice" title drawn at y
        ' 150.
        rule_y = 160
        For i = 0 To 3
            e.Graphics.DrawLine(New Pen(Color.Black), 35, rule_y + i, 635, rule_y + i)
            e.Graphics.DrawLine(New Pen(Color.Black), 735, rule_y + i, 770, rule_y + i)
        Next

        For i = 0 To 1
            e.Graphics.DrawLine(New Pen(Color.Black), 35, rule_y + i + 6, 635, rule_y + i + 6)
            e.Graphics.DrawLine(New Pen(Color.Black), 735, rule_y + i + 6, 770, rule_y + i + 6)
        Next

        P_PRINT(e, "Invoice", 640, rule_y - 10, 18, "BI")
        e.Graphics.DrawRectangle(New Pen(Color.Black), 35, 200, 500, 85) ' Customer Rectangle
        xx = 55
        Dim xx2 As Long
        Dim xx3 As Long
        Dim xx4 As Long
        Dim xx5 As Long
        Dim xx6 As Long
        xx2 = 120
        xx3 = 230
        xx4 = 235
        xx5 = 305
        xx6 = 330
        mycurrenty = 205
        P_PRINT(e, "Name:", xx, mycurrenty, 10, ";")
        P_PRINT(e, mycontact, xx2, mycurrenty, 10, "")
        mycurrenty += 2
        P_PRINT(e, "Address:", xx, mycurrenty, 10, ";")
        P_PRINT(e, tblocation1, xx2, mycurrenty, 10, "")
        mycurrenty += 2
        P_PRINT(e, "City:", xx, mycurrenty, 10, ";")
        P_PRINT(e, tbcity, xx2, mycurrenty, 10, ";")
        P_PRINT(e, "State:", xx4 + 45, mycurrenty, 10, ";")
        P_PRINT(e, tbstate, xx4 + 85, mycurrenty, 10, ";")
        P_PRINT(e, "Zip:", xx5 + 55, mycurrenty, 10, ";")
        P_PRINT(e, tbzip, xx6 + 62, mycurrenty, 10, ";")
        ' The City row uses ";" throughout, so this empty print moves the cursor to the next line.
        P_PRINT(e, "", xx, mycurrenty, 10, "")
        mycurrenty += 2
        ' Type B or A adds the contact name and phone on one line; any other type shows only the
        ' phone.
        If tbtype = "B" Or tbtype = "A" Then
            P_PRINT(e, "Contact:", xx, mycurrenty, 10, ";")
            P_PRINT(e, tbinvname, xx2, mycurrenty, 10, ";")
            P_PRINT(e, "Phone:", xx4 + 45, mycurrenty, 10, ";")
            P_PRINT(e, tbphone, xx6, mycurrenty, 10, ";")
            P_PRINT(e, "", 75, mycurrenty, 10, "")
            mycurrenty += 2
        Else
            P_PRINT(e, "Phone:", xx, mycurrenty, 10, ";")
            P_PRINT(e, tbphone, xx2, mycurrenty, 10, ";")
            P_PRINT(e, "", xx, mycurrenty, 10, "")
            mycurrenty += 2
        End If
        e.Graphics.DrawRectangle(New Pen(Color.Black), 565, 200, 220, 85) ' Invoice Date Rectangle
        ' Back to the top of the same band for the invoice date box on the right.
        mycurrenty = 205
        xx = 585
        xx2 = 670
        P_PRINT(e, "Invoice Date:", xx, mycurrenty, 10, ";")
        P_PRINT(e, tbinvdate, xx2, mycurrenty, 10, "")
        mycurrenty += 2
        P_PRINT(e, "Order No:", xx, mycurrenty, 10, ";")
        P_PRINT(e, tbordernum, xx2, mycurrenty, 10, "")
        mycurrenty += 2
        P_PRINT(e, "Salesman:", xx, mycurrenty, 10, ";")
        P_PRINT(e, tbsales, xx2, mycurrenty, 10, "")
        mycurrenty += 2
        P_PRINT(e, "Terms:", xx, mycurrenty, 10, ";")
        P_PRINT(e, tbpayterms, xx2, mycurrenty, 10, "")

        ' The header box spans y 310 to 330. Column lines run from it down to 900, and the unit
        ' price line is left out when myinvtype holds U.
        mycurrenty = 312
        e.Graphics.DrawRectangle(New Pen(Color.Black), 35, mycurrenty - 2, 750, 20) ' Work Performed Box
        xx = 45
        xx2 = 135
        Dim xx3a As Long
        Dim xx4a As Long
        xx3 = 605
        xx4 = 705
        e.Graphics.DrawLine(New Pen(Color.Black), 35, mycurrenty - 2 + 20, 35, 900)
        e.Graphics.DrawLine(New Pen(Color.Black), xx2 - 20, mycurrenty - 2, xx2 - 20, 900)
        If InStr(myinvtype, "U") = 0 Then
            e.Graphics.DrawLine(New Pen(Color.Black), xx3 - 20, mycurrenty - 2, xx3 - 20, 900)
        End If
        e.Graphics.DrawLine(New Pen(Color.Black), xx4 - 5, mycurrenty - 2, xx4 - 5, 900)
        e.Graphics.DrawLine(New Pen(Color.Black), 785, mycurrenty - 2, 785, 900)
        e.Graphics.DrawLine(New Pen(Color.Black), 35, 900, 785, 900)
        P_PRINT(e, "Qty", xx, mycurrenty, 10, "B;")
        P_PRINT(e, "Description", xx2, mycurrenty, 10, "B;")
        If InStr(myinvtype, "U") = 0 Then
            P_PRINT(e, "Unit Price", xx3 + 20, mycurrenty, 10, "B;")
        End If
        P_PRINT(e, "TOTAL", xx4 + 20, mycurrenty, 10, "B;")
        P_PRINT(e, "", xx, mycurrenty, 10, "")
        mycurrenty += 3

        ' For each detail row, the quantity, unit price and total are printed with ";", and the
        ' wrapped description comes last, so its P_BOXPRINT moves the cursor below its own lines
        ' and sets the row height. The description width runs to the next column less 5: 605 - 135
        ' - 5 = 465 with unit prices, 705 - 135 - 5 = 565 without.
        For Each dr In dt2.Rows
            P_PRINT(e, dr.Item("QTY").ToString & " " & dr.Item("UNIT"), xx, mycurrenty, 10, ";")
            If InStr(myinvtype, "U") = 0 Then
                ' Two decimals with no grouping, so 1234.5 becomes "1234.50", right-justified
                ' within 75 units.
                myunitprice = Format(dr.Item("UNITPRICE"), "######0.00")
                P_PRINT(e, P_TEXTRJUST(e, myunitprice, prfont, 75), xx3, mycurrenty, 10, ";")
            End If
            mystring = Format(dr.Item("TOTALPRICE"), "######0.00")
            P_PRINT(e, P_TEXTRJUST(e, mystring, prfont, 75), xx4, mycurrenty, 10, ";")

            If InStr(myinvtype, "U") = 0 Then
                P_BOXPRINT(e, dr.Item("DESCRIPTION"), xx2, mycurrenty, xx3 - xx2 - 5, 10, "")
            Else
                P_BOXPRINT(e, dr.Item("DESCRIPTION"), xx2, mycurrenty, xx4 - xx2 - 5, 10, "")
            End If
        Next
        ' Totals start just under the grid bottom at 900, with labels at 610 and amounts
        ' right-justified in 90 units from 688.
        mycurrenty = 903
        xx = 610
        xx2 = 688
        P_PRINT(e, "SubTotal:", xx, mycurrenty, 10, "B;")
        tlinetotal = P_TEXTRJUST(e, Format(tlinetotal, "$######0.00"), prfontbold, 90)
        P_PRINT(e, tlinetotal, xx2, mycurrenty, 10, "B")
        P_PRINT(e, "Ship/Hand:", xx, mycurrenty, 10, "B;")
        tbshipping = P_TEXTRJUST(e, Format(tbshipping, "$######0.00"), prfontbold, 90)
        P_PRINT(e, tbshipping, xx2, mycurrenty, 10, "B")
        P_PRINT(e, "Taxes:", xx, mycurrenty, 10, "B;")
        tbtax = P_TEXTRJUST(e, Format(tbtax, "$######0.00"), prfontbold, 90)
        P_PRINT(e, tbtax, xx2, mycurrenty, 10, "B")
        P_PRINT(e, "TOTAL:", xx, mycurrenty, 10, "B;")
        mytotalamount = P_TEXTRJUST(e, Format(mytotalamount, "$######0.00"), prfontbold, 90)
        P_PRINT(e, mytotalamount, xx2, mycurrenty, 10, "B")

        ' The notes box is drawn for any notes title except "(No Notes)", with the text wrapped to
        ' 300 units inside the 350-wide box.
        If tbnotestitle <> "(No Notes)" Then
            e.Graphics.DrawRectangle(New Pen(Color.Black), 35, 910, 350, 97) ' Notes Rectangle
            P_BOXPRINT(e, tbnotes, 45, 912, 300, 10, "")
        End If
        ' Both copy lines use the same spot at (535, 986).
        If InStr(myinvtype, "H") > 0 Then
            P_PRINT(e, "********** In-House Copy **************", 535, 986, 10, "B")
        End If
        If InStr(myinvtype, "C") > 0 Then
            P_PRINT(e, "********** Customer Copy **************", 535, 986, 10, "B")
        End If
        ' S gives a centred signature and date line at 1020; otherwise a centred thank-you line
        ' goes there.
        If InStr(myinvtype, "S") > 0 Then
            P_PRINT(e, "Above work has been completed/delivered.  Signed: _____________________________ Date: __________", -1, 1020, 10, "BI")
        Else
            P_PRINT(e, "Thank you for choosing " & g_my_company, -1, 1020, 10, "IB")

        End If
        ' A 2-unit rule at 1050 and a 4-unit band from 1054 across 35 to 785.
        rule_y = 1050
        For i = 0 To 1
            e.Graphics.DrawLine(New Pen(Color.Black), 35, rule_y + i, 785, rule_y + i)
        Next

        For i = 0 To 3
            e.Graphics.DrawLine(New Pen(Color.Black), 35, rule_y + i + 4, 785, rule_y + i + 4)
        Next

        Return False
    End Function
    ''' <summary>
    ''' Runs the whole job on activation. When printing with no printer name, it shows the print
    ''' dialog and closes the form on cancel. It then previews or prints the document named by
    ''' myreportname, shows any exception's message, and closes the form.
    ''' </summary>
    Private Sub frmPRINT_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Me.Left = 0 - Me.Width
        If mypreview = False Then
            If myprintername = "" Then
                PrintDialog1.AllowPrintToFile = True
                ' The dialog is always given pdCONTACT; only the printer name chosen there is
                ' carried over to the document that prints.
                PrintDialog1.Document = pdCONTACT
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    myprintername = PrintDialog1.PrinterSettings.PrinterName
                Else
                    Me.Close()
                    Exit Sub
                End If
            End If
        End If

        Try
            Select Case myreportname
                Case "CONTACT"
                    If myprintername <> "" Then pdCONTACT.PrinterSettings.PrinterName = myprintername
                    If mypreview = True Then
                        PrintPreviewDialog1.Document = pdCONTACT
                        PrintPreviewDialog1.ShowDialog()
                    Else
                        pdCONTACT.Print()
                    End If
                Case "INVOICE"
                    If myprintername <> "" Then pdINVOICE.PrinterSettings.PrinterName = myprintername
                    If mypreview = True Then
                        PrintPreviewDialog1.Document = pdINVOICE
                        PrintPreviewDialog1.ShowDialog()
                    Else
                        pdINVOICE.Print()
                    End If
                Case "MULTIINVOICE"
                    If myprintername <> "" Then pdMULTIINVOICE.PrinterSettings.PrinterName = myprintername
                    If mypreview = True Then
                        PrintPreviewDialog1.Document = pdMULTIINVOICE
                        PrintPreviewDialog1.ShowDialog()
                    Else
                        pdMULTIINVOICE.Print()
                    End If
                Case "TIMECLOCK"
                    If myprintername <> "" Then pdTIMECLOCK.PrinterSettings.PrinterName = myprintername
                    If mypreview = True Then
                        PrintPreviewDialog1.Document = pdTIMECLOCK
                        PrintPreviewDialog1.ShowDialog()
                    Else
                        pdTIMECLOCK.Print()
                    End If
                Case "ENVELOPE", "MAILINGLABELS"
                    If myprintername <> "" Then pdMAILINGLABELS.PrinterSettings.PrinterName = myprintername
                    If myreportname = "ENVELOPE" Then
                        ' No.10 envelope, 4-1/8 x 9-1/2 inches, fed sideways.
                        pdMAILINGLABELS.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("No.10", 413, 950)
                        pdMAILINGLABELS.DefaultPageSettings.Landscape = True
                    End If
                    If mypreview = True Then
                        PrintPreviewDialog1.Document = pdMAILINGLABELS
                        PrintPreviewDialog1.ShowDialog()
                    Else
                        pdMAILINGLABELS.Print()
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the time-clock options from myattachtc with PARSE_ITEM keys. The invoice path calls it
    ''' before PRINT_TIMECLOCK_BEGIN; the standalone TIMECLOCK report does not, so its caller sets
    ''' the mytc fields itself.
    ''' </summary>
    Private Sub TIMECLOCK_PARSE()
        mytc_opt = PARSE_ITEM(myattachtc, "OPT")
        mytc_datefrom = PARSE_ITEM(myattachtc, "DATEFROM")
        mytc_dateto = PARSE_ITEM(myattachtc, "DATETO")
        mytc_project = PARSE_ITEM(myattachtc, "PROJECT")
        mytc_project_phase = PARSE_ITEM(myattachtc, "PROJECT_PHASE")
        ' "(All)" means no phase filter and becomes blank.
        mytc_project_phase = IIf(mytc_project_phase = "(All)", "", mytc_project_phase)
        mytc_filtproj = IIf(mytc_project_phase.Trim <> "", True, False)
        mytc_workedon = PARSE_ITEM(myattachtc, "WORKEDON")
    End Sub
    ''' <summary>
    ''' Loads the time-clock detail rows into dt and the per-phase totals into dt3 with the same
    ''' options, then starts at page 1 and row 0. It must run before the first PRINT_TIMECLOCK page.
    ''' </summary>
    Private Sub PRINT_TIMECLOCK_BEGIN()
        Dim sSQL As Object

        sSQL = TIMECLOCK_SQL(mycontact_id, mytc_opt, mytc_filtproj, mytc_project, mytc_project_phase, mytc_datefrom, mytc_dateto, False)
        dt.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = sSQL
        da.Fill(dt)

        sSQL = TIMECLOCK_SQL(mycontact_id, mytc_opt, mytc_filtproj, mytc_project, mytc_project_phase, mytc_datefrom, mytc_dateto, True)
        dt3.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = sSQL
        da.Fill(dt3)

        pagenum = 1
        currow = 0
    End Sub
    ''' <summary>
    ''' Prints one time-clock page and returns True when another page is needed. It prints the page
    ''' number first, then the header, then detail rows from currow while they fit above 1000, then
    ''' the phase summary with quoted hours if it fits, otherwise leaving it for the next page.
    ''' </summary>
    Private Function PRINT_TIMECLOCK(ByVal e As System.Drawing.Printing.PrintPageEventArgs) As Boolean
        Dim prfontsmall As Font
        Dim i As Object
        Dim lineheight As Long, currx As Long, curry As Long, maxnotelines As Long
        Dim tbnotes As String
        Dim sSQL As String
        Dim wrkcde As String
        Dim dayabbrev As Object
        Dim wrkdate As Object
        Dim wrkhoursstr As String
        Dim wrkamountstr As String
        Dim wrkhours As String
        Dim wrkhoursdouble As Double
        Dim wrkcompleted As Object
        Dim wrkcompletedCommas As String
        Dim wrkrateperhour As Object
        Dim wrktotalamount As Double
        Dim wrkproject As String
        Dim wrkprojectphase As Object
        Dim z As Double
        Dim q5 As Object
        Dim wrkstartstr As Object
        Dim wrkendstr As Object
        Dim cumhours As Double = 0
        Dim quotedhours As Double = 0
        Dim confirm_str As String
        Dim total_rateperhour As Double = 0
        Dim total_hours As Double = 0
        Dim total_hours_ok As Boolean = False
        Dim w_bottom As Integer = 0
        Dim grand_total_rateperhour As Double = 0
        Dim grand_total_hours As Double = 0
        Dim dotquant As Object
        Dim print_line As Boolean = False
        Dim doit As Boolean
        ' Setup the sub-title
        '
        P_SETFONT("Courier New")
        ' The footer goes at 1050 before anything else; the header then moves the cursor back to
        ' 40.
        P_PRINT(e, "Page #" & pagenum, -1, 1050, 8, "B")
        pagenum += 1
        '
        ' Print Company Info Line
        '
        mycurrenty = 40
        P_PRINT(e, g_my_company, 40, mycurrenty, 8, "B")
        dt2.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = "SELECT * FROM CONTACTS WHERE CONTACT_ID=" & Me.mycontact_id
        da.Fill(dt2)
        If dt2.Rows.Count > 0 Then
            dr = dt2.Rows(0)
            confirm_str = dr("COMPANY") & " - " & dr("FIRSTNAME") & " " & dr("LASTNAME")
            P_PRINT(e, confirm_str, 40, mycurrenty, 8, "B")
        End If
        confirm_str = "Services Performed"
        ' ALL, DATERANGE and WEEK each change the subtitle; any other option leaves "Services
        ' Performed".
        If mytc_opt = "ALL" Then
            confirm_str = "Total " & confirm_str
        End If
        If mytc_opt = "DATERANGE" Then
            confirm_str = confirm_str & " for Date Range:" & mytc_datefrom & " - " & mytc_dateto
        End If
        If mytc_opt = "WEEK" Then
            confirm_str = confirm_str & " for Week:" & mytc_datefrom & " - " & mytc_dateto
        End If

        P_PRINT(e, confirm_str, 40, mycurrenty, 8, "B")
        P_PRINT(e, "Project: " & mytc_project, 40, mycurrenty, 8, "B")
        Dim x0, x1, x2, x3, x4, x5, x6, x7, x8 As Long
        x0 = 40
        x1 = 195
        x2 = 235
        x3 = 274
        x4 = 344
        x5 = 415
        x6 = 463
        x7 = 540
        x8 = 600
        Dim x9 As Long = 700
        ' dt has the records, currow contains the starting record
        If dt.Rows.Count > 0 And currow < dt.Rows.Count Then
            P_PRINT(e, "", 40, mycurrenty, 8, "B")
            P_PRINT(e, "Project Phase", x0, mycurrenty, 8, "B;")
            P_PRINT(e, "Date", x1, mycurrenty, 8, "B;")
            P_PRINT(e, "Start", x3, mycurrenty, 8, "B;")
            P_PRINT(e, "End", x4, mycurrenty, 8, "B;")
            P_PRINT(e, "Hours", x5, mycurrenty, 8, "B;")
            P_PRINT(e, "Service Completed", x6, mycurrenty, 8, "B;")
            P_PRINT(e, "", 40, mycurrenty, 8, "B")
            P_PRINT(e, "-----------------------------------------------------------------------------------------------------------", 40, mycurrenty, 8, "B")
            For i = currow To dt.Rows.Count - 1
                dr = dt.Rows(i)
                wrkprojectphase = dr("PROJECT_PHASE")
                dayabbrev = (dr("DATE_DOW"))
                wrkdate = Format((dr("DATE_WORKED")), "M/dd")
                wrkstartstr = TOAMPM(dr("TIME_START"))
                wrkendstr = TOAMPM(dr("TIME_END"))
                wrkcompleted = dr("WORK_COMPLETED")
                ' Rounds hours to two decimals: 1.235 gives Int(124.0) / 100 = 1.24, and 2.344
                ' gives 2.34.
                wrkhoursdouble = Int(dr("HOURS") * 100 + 0.5) / 100
                wrkrateperhour = dr("RATE_PER_HOUR")
                ' Measures the row first: with X, P_BOXPRINT returns the y below the wrapped
                ' description without drawing. With the cursor at 980 and two 11-unit lines it
                ' returns 1002, which is over 1000, so this row moves to the next page.
                w_bottom = P_BOXPRINT(e, wrkcompleted, x6, mycurrenty, 350, 8, "XB")
                ' Set as soon as any row is reached on this page, including the one that moves to
                ' the next page.
                print_line = True
                If w_bottom > 1000 Then
                    e.HasMorePages = True
                    ' The next page resumes with the row that did not fit.
                    currow = i
                    Return True
                End If
                ' The fields use ";" and the wrapped description comes last, so the cursor drops
                ' below the description's lines.
                P_PRINT(e, wrkprojectphase, x0, mycurrenty, 8, "B;")
                P_PRINT(e, wrkdate & " " & dayabbrev, x1, mycurrenty, 8, "B;")
                P_PRINT(e, wrkstartstr, x3, mycurrenty, 8, "B;")
                P_PRINT(e, wrkendstr, x4, mycurrenty, 8, "B;")
                P_PRINT(e, Format(wrkhoursdouble, "###0.00"), x5, mycurrenty, 8, "B;")
                P_BOXPRINT(e, wrkcompleted, x6, mycurrenty, 350, 8, "B")
            Next
            P_PRINT(e, "", 40, mycurrenty, 8, "B")
        End If
        ' Marks every detail row as printed, so a page that only carries the summary skips the
        ' detail section.
        currow = dt.Rows.Count
        '
        ' try and print the project phases/quoted hours
        '
        dt4.Clear()
        da.SelectCommand.Connection.ConnectionString = g_database_name
        da.SelectCommand.CommandText = "SELECT * FROM TIMECLOCK_PROJECT_PHASES WHERE CONTACT_ID=" & Me.mycontact_id & " AND PROJECT=?"
        da.SelectCommand.Parameters.Clear()
        ' The project is passed as an OleDb positional parameter, with Nothing sent as "".
        da.SelectCommand.Parameters.AddWithValue("@PROJECT", If(mytc_project, ""))
        da.Fill(dt4)
        da.SelectCommand.Parameters.Clear()
        lineheight = P_PRINT(e, "X", 40, mycurrenty, 8, "BX") - mycurrenty
        ' The summary needs about 14 lines plus one per phase. For example, with a line height of
        ' 13, 5 phases and the cursor at 850, it reaches 1097, which is over 1000, so the summary
        ' moves to the next page. A page that printed no detail row keeps it even when it does not
        ' fit, since the next page would be the same.
        If print_line And mycurrenty + lineheight * 14 + lineheight * (dt4.Rows.Count) > 1000 Then
            ' When the summary does not fit, the next page prints the header and, with every row
            ' already printed, goes straight to the summary.
            Return True
        End If
        P_PRINT(e, "", 40, mycurrenty, 8, "B")
        P_PRINT(e, "Project: " & mytc_project, 40, mycurrenty, 8, "B")
        P_PRINT(e, "Phase Summary", x0, mycurrenty, 8, "B;")
        P_PRINT(e, "Hours", x3, mycurrenty, 8, "B;")
        P_PRINT(e, "Cumulative Hours", x4, mycurrenty, 8, "B;")
        P_PRINT(e, "Quoted Hours", x6 + 20, mycurrenty, 8, "B")
        P_PRINT(e, "-----------------------------------------------------------------------------------------------------------", 40, mycurrenty, 8, "B")
        Dim total_amount As Double = 0
        Dim grand_total_amount As Double = 0
        Dim grand_total_hours00 As Double = 0
        Dim grand_total_Estimated_hours As Double = 0
        Dim defaultFont As Font
        defaultFont = New Font("Arial", 10, FontStyle.Regular)
        ' Each quoted phase is looked up in dt3 by PROJECT_PHASE; after Exit For, dr stays on the
        ' match. A phase with no logged work shows 0 hours and $0.00.
        For Each dr4 In dt4.Rows
            Dim phasefound As Boolean = False
            For Each dr In dt3.Rows
                If dr.Item("PROJECT_PHASE") = dr4.Item("PROJECT_PHASE") Then
                    phasefound = True
                    Exit For
                End If
            Next
            If phasefound = True Then
                wrkhoursdouble = dr.Item("HOURS")
                wrkhoursdouble = Int(dr.Item("HOURS") * 100 + 0.5) / 100
                ' Right-padding to 8 places lines up because the report uses Courier New, a
                ' fixed-width font.
                wrkhoursstr = Format(wrkhoursdouble, "####0.00").PadLeft(8)
                wrktotalamount = dr.Item("TOT")
                wrkamountstr = Format(wrktotalamount, "$#,###,##0.00").PadLeft(13)
            Else
                wrkhoursdouble = 0
                wrkhoursstr = Format(wrkhoursdouble, "####0.00").PadLeft(8)
                wrktotalamount = 0
                wrkamountstr = Format(wrktotalamount, "$#,###,##0.00").PadLeft(13)
            End If


            doit = False
            ' Any value other than "Y" prints every phase; "Y" prints only phases with more than 0
            ' hours.
            Select Case mytc_workedon
                Case Is <> "Y"
                    doit = True
                Case "Y"
                    If wrkhoursdouble > 0 Then doit = True
            End Select
            If doit = True Then
                Dim milehours As Double
                ' The phase's hours from TIMECLOCK_GETHOURS for this contact, project and phase
                ' fill the Cumulative Hours column and add to its total.
                milehours = TIMECLOCK_GETHOURS(mycontact_id, FN(dr4.Item("PROJECT")), FN(dr4.Item("PROJECT_PHASE")))
                cumhours = cumhours + milehours
                ' Quoted hours are summed only for the phases printed.
                quotedhours = quotedhours + dr4.Item("EST_HOURS")
                '
                ' Do not skip work ordered items which have been quoted   04/16/2005
                '
                P_PRINT(e, FN(dr4.Item("PROJECT_PHASE")), x0, mycurrenty, 8, "B;")
                P_PRINT(e, Format(wrkhoursdouble, "####0.00").PadLeft(8), x3 - 20, mycurrenty, 8, "B;")
                P_PRINT(e, Format(milehours, "####0.00").PadLeft(8), x4 + 30, mycurrenty, 8, "B;")
                P_PRINT(e, Format(dr4.Item("EST_HOURS"), "####0.00").PadLeft(8), x6 + 20, mycurrenty, 8, "B;")
                P_PRINT(e, "", x0, mycurrenty, 8, "")
            End If
            ' Hour and amount totals take in every phase, printed or not; a phase skipped under
            ' "Y" has 0 hours.
            grand_total_amount += wrktotalamount
            grand_total_hours += wrkhoursdouble
            grand_total_Estimated_hours += dotquant
        Next
        P_PRINT(e, "", 40, mycurrenty, 8, "B")
        P_PRINT(e, "TOTAL HOURS:", x0, mycurrenty, 8, "B;")
        P_PRINT(e, Format(grand_total_hours, "######0.00"), x3, mycurrenty, 8, "B;")
        P_PRINT(e, Format(cumhours, "####0.00").PadLeft(8), x4 + 30, mycurrenty, 8, "B;")
        P_PRINT(e, Format(quotedhours, "####0.00").PadLeft(8), x6 + 20, mycurrenty, 8, "B;")
        P_PRINT(e, "", x0, mycurrenty, 8, "B")
        ' Three blank lines leave room above the acknowledgement line.
        P_PRINT(e, "", 40, mycurrenty, 8, "B")
        P_PRINT(e, "", 40, mycurrenty, 8, "B")
        P_PRINT(e, "", 40, mycurrenty, 8, "B")
        P_PRINT(e, "Acknowledged X________________________________________", 40, mycurrenty, 8, "B")
        ' False ends the job: the summary is always the last part.
        Return False
    End Function
    ''' <summary>
    ''' Loads the data for a standalone time-clock report.
    ''' </summary>
    Private Sub pdTIMECLOCK_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdTIMECLOCK.BeginPrint
        PRINT_TIMECLOCK_BEGIN()
    End Sub
    Private Sub pdTIMECLOCK_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdTIMECLOCK.PrintPage
        P_PRINTERUNITS(e)
        If PRINT_TIMECLOCK(e) = True Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If
    End Sub
    ''' <summary>
    ''' Starting at 0 makes every run, such as printing from the preview, begin with the invoice
    ''' page.
    ''' </summary>
    Private Sub pdINVOICE_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdINVOICE.BeginPrint
        printinv = 0
    End Sub
    ''' <summary>
    ''' Page 1 is the invoice. When myattachtc holds text, printinv becomes 1 and another page is
    ''' requested; on that page the options are parsed and the rows loaded once (printinv becomes
    ''' 2), and time-clock pages follow until PRINT_TIMECLOCK returns False.
    ''' </summary>
    Private Sub pdINVOICE_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdINVOICE.PrintPage
        P_PRINTERUNITS(e)
        If printinv = 0 Then
            If PRINT_INVOICE(e) = True Then
                e.HasMorePages = True
            Else
                If myattachtc.Trim <> "" Then
                    printinv = 1
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If
            End If
        Else
            If myattachtc.Trim <> "" Then
                If printinv = 1 Then
                    TIMECLOCK_PARSE()
                    PRINT_TIMECLOCK_BEGIN()
                    printinv += 1
                End If
                If PRINT_TIMECLOCK(e) = True Then
                    e.HasMorePages = True
                Else
                    e.HasMorePages = False
                End If
            Else
                ' Reached only after the invoice page when there is no attachment; it ends the
                ' job.
                If printinv >= 1 Then
                    e.HasMorePages = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the label list: the company's address from the settings, every active contact, or
    ''' the dialog's address, 30 labels to a page.
    ''' </summary>
    Private Sub pdMAILINGLABELS_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdMAILINGLABELS.BeginPrint
        Dim i As Integer
        currow = 0
        mylabels.Clear()
        ' The envelope prints straight from the dialog fields and needs no list.
        If myreportname = "ENVELOPE" Then Exit Sub
        If myenv_all Then
            dt.Clear()
            da.SelectCommand.Connection.ConnectionString = g_database_name
            ' Active means INACTIVE is null or not "Y"; the positional parameter carries "Y", and
            ' contacts are sorted by last name, then first name.
            da.SelectCommand.CommandText = "SELECT * FROM CONTACTS WHERE INACTIVE IS NULL OR INACTIVE<>? ORDER BY LASTNAME, FIRSTNAME"
            da.SelectCommand.Parameters.Clear()
            da.SelectCommand.Parameters.AddWithValue("INACTIVE", "Y")
            da.Fill(dt)
            da.SelectCommand.Parameters.Clear()
            For Each dr In dt.Rows
                ' Named as the envelope dialog names a contact: the company for type "B".
                mylabels.Add(New String() {IIf(FN(dr("TYPE")) = "B", FN(dr("COMPANY")), FN(dr("FIRSTNAME")) & " " & FN(dr("LASTNAME"))), FN(dr("ADDRESS1")), FN(dr("ADDRESS2")), FN(dr("CITY")) & " " & FN(dr("STATE")) & " " & FN(dr("ZIP"))})
            Next
        Else
            ' Thirty copies fill one sheet: three lines for the company's address, or the dialog's
            ' five lines.
            For i = 1 To 30
                If myenv_mycompany Then
                    mylabels.Add(New String() {g_my_company, g_my_address, g_my_city & " " & g_my_state & " " & g_my_zip})
                Else
                    mylabels.Add(New String() {myenv_name, myenv_attention, myenv_address1, myenv_address2, myenv_csz})
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' The envelope: the return address at the top left and the recipient in the middle. Labels:
    ''' a Standard 10 x 3 sheet, labels 2-5/8 x 1 inch from half an inch down, three across.
    ''' </summary>
    Private Sub pdMAILINGLABELS_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdMAILINGLABELS.PrintPage
        P_PRINTERUNITS(e)
        Dim line As String
        Dim i As Integer
        P_SETFONT("Arial")
        If myreportname = "ENVELOPE" Then
            ' Return address at (40, 30) in 10 point; the next two lines follow through the
            ' cursor.
            P_PRINT(e, g_my_company, 40, 30, 10, "")
            P_PRINT(e, g_my_address, 40, mycurrenty, 10, "")
            P_PRINT(e, g_my_city & " " & g_my_state & " " & g_my_zip, 40, mycurrenty, 10, "")
            ' Recipient block starts at (400, 180) in 12 point, and blank lines are skipped so the
            ' block has no gaps.
            mycurrenty = 180
            For Each line In New String() {myenv_name, myenv_attention, myenv_address1, myenv_address2, myenv_csz}
                If FN(line).Trim <> "" Then P_PRINT(e, line, 400, mycurrenty, 12, "")
            Next
            e.HasMorePages = False
            Exit Sub
        End If
        ' Up to 30 labels a page, in row i \ 3 and column i Mod 3. For i = 7 that is row 2 and
        ' column 1: y = 60 + 200 = 260 and x = 30 + 275 = 305. Lines inside a label stack in 9
        ' point and blank ones are skipped.
        For i = 0 To 29
            If currow >= mylabels.Count Then Exit For
            mycurrenty = 60 + Int(i / 3) * 100
            For Each line In mylabels(currow)
                If FN(line).Trim <> "" Then P_PRINT(e, line, 30 + (i Mod 3) * 275, mycurrenty, 9, "")
            Next
            currow += 1
        Next
        ' More pages while labels remain: 45 labels give 30 on the first page and 15 on the
        ' second.
        e.HasMorePages = currow < mylabels.Count
    End Sub

    ''' <summary>
    ''' The listing runs from the last row back to the first, so currow starts at the last index.
    ''' pagecount is the row count divided by 54, rounded up: 108 rows give 2 and 109 give 3, and an
    ''' empty table gives 0 with currow at -1. Actual breaks come from the cursor test at 950.
    ''' </summary>
    Private Sub pdMULTIINVOICE_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pdMULTIINVOICE.BeginPrint
        pagenum = 0
        currow = dtpass.Rows.Count - 1
        If Int(dtpass.Rows.Count / 54) = dtpass.Rows.Count / 54 Then
            pagecount = Int(dtpass.Rows.Count / 54)
        Else
            pagecount = Int(dtpass.Rows.Count / 54) + 1
        End If
    End Sub
    ''' <summary>
    ''' Prints one listing page: the centred title and criteria, the page footer, column headings at
    ''' y 85, then rows from currow downward until the cursor passes 950. On the last page it adds
    ''' the grand total of every row.
    ''' </summary>
    Private Sub pdMULTIINVOICE_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pdMULTIINVOICE.PrintPage
        Dim defaultFont As Font
        Dim rjusttext As String
        Dim i As Integer
        Dim xInvoiceNum, xInvoiceDate, xCompany, xLastName, xFirstName, xAmount As Long
        Dim TotalforInv As Double
        defaultFont = New Font("Arial", 10, FontStyle.Regular)
        P_PRINTERUNITS(e)
        '
        ' Setup the sub-title
        '
        P_SETFONT("Arial Narrow")
        P_PRINT(e, mytitle, -1, 30, 16, "BU")
        ' Criteria go on the line under the title, placed by the cursor.
        P_PRINT(e, mycriteria, -1, mycurrenty, 12, "B")
        '
        P_SETFONT("Arial Narrow")
        xInvoiceNum = 60
        xInvoiceDate = 140
        xCompany = 240
        xLastName = 420
        xFirstName = 495
        xAmount = 605

        '
        pagenum += 1
        P_PRINT(e, "Page " & pagenum & " - " & pagecount, -1, 1050, 12, "B")
        mycurrenty = 85
        P_PRINT(e, "Invoice #", xInvoiceNum, mycurrenty, 10, "BU;")
        P_PRINT(e, "InvoiceDate", xInvoiceDate, mycurrenty, 10, "BU;")
        P_PRINT(e, "Company", xCompany, mycurrenty, 10, "BU;")
        P_PRINT(e, "LastName", xLastName, mycurrenty, 10, "BU;")
        P_PRINT(e, "FirstName", xFirstName, mycurrenty, 10, "BU;")
        P_PRINT(e, "Amount", xAmount, mycurrenty, 10, "BU")

        ' The cursor is checked before each row; a break saves i so the next page starts with that
        ' row.
        For i = currow To 0 Step -1
            If mycurrenty > 950 Then
                currow = i
                e.HasMorePages = True
                Exit Sub
            End If
            dr = dtpass.Rows(i)
            P_PRINT(e, dr.Item("InvoiceNum"), xInvoiceNum, mycurrenty, 10, ";")
            P_PRINT(e, dr.Item("InvoiceDate"), xInvoiceDate, mycurrenty, 10, ";")
            P_PRINT(e, dr.Item("Company"), xCompany, mycurrenty, 10, ";")
            P_PRINT(e, dr.Item("LastName"), xLastName, mycurrenty, 10, ";")
            P_PRINT(e, dr.Item("FirstName"), xFirstName, mycurrenty, 10, ";")
            ' The amount is right-justified in 300 units and drawn from xAmount - 201 = 404, so it
            ' ends near 704.
            rjusttext = P_TEXTRJUST(e, FormatCurrency(dr.Item("TotalforInv")), defaultFont, 300)
            P_PRINT(e, rjusttext, xAmount - 201, mycurrenty, 10, ";")
            ' The row's fields all use ";"; this empty print moves the cursor to the next line.
            P_PRINT(e, "", xAmount, mycurrenty, 10, "")
        Next
        ' The total covers every row of dtpass and is printed only on the final page, 20 below the
        ' last row in 14 point.
        TotalforInv = 0
        For Each dr In dtpass.Rows
            TotalforInv = TotalforInv + dr.Item("TotalforInv")
        Next
        rjusttext = P_TEXTRJUST(e, "Invoice Totals: " & FormatCurrency(TotalforInv), defaultFont, 400)
        P_PRINT(e, rjusttext, xCompany - 50, mycurrenty + 20, 14, "B;")
        e.HasMorePages = False

    End Sub
End Class
