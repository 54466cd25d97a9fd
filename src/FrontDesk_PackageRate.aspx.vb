Imports CYLAZA_SecurityWrapper
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.Core
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.IO

Public Class FrontDesk_PackageRate
    Inherits System.Web.UI.Page
    Dim _grenscript As New GenFunction


    Protected Sub btnPackageSearch_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPackageSearch.Click

        grdPackageSearch.PageIndex = 0
        PackageSearch()

    End Sub


    Protected Sub btnexit_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.ServerClick
        _grenscript.RunScript(Me, "$('#SearchListDiv').hide();", True)
        grdPackageSearch.DataSource = Nothing
        grdPackageSearch.DataBind()
        ddlPackageName.SelectedIndex = 0
        ddlPackageName.Focus()
    End Sub 'btnexit_ServerClick

    '
    '  Name: ShowMessage
    '  Parameters:   sMessage, bAutohide
    '  Description:  Outputs a Client JS message
    '
    '
    Private Sub ShowMessage(ByVal sMessage As String, Optional ByVal bAutoHide As Boolean = True)
        Dim sFunction As String


        If sMessage = "" Then
            sFunction = "$('#divMessage').html('').hide();"
        Else
            sFunction = "$('#divMessage').html('" & sMessage & "');" _
                & "$('#divMessage').show();"

            If bAutoHide = True Then
                sFunction = sFunction & "$('#divMessage').delay(6000).fadeOut('slow');"
            End If
        End If

        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") & Rnd(500), sFunction, True)

    End Sub '"ShowMessage"

    '' Get package list
    Private Sub PackageSearch()
        Dim Filter As String = ""
        Dim dt As New DataTable
        Dim objfunctionBLL As New SettingsBLL

        Try


            If ddlPackageName.Value.Trim.Length > 0 Then
                Filter = Filter & "AND " & " UPPER(PACKAGEMASTER.PK_CODE)= '" & ddlPackageName.Value.Trim.ToUpper.Replace("'", "''") & "'  "
            End If

            Filter = Filter.Trim
            If Right(Filter.ToUpper(), 4) = " AND" Then
                Filter = Filter.Substring(0, (Filter.Length - 4))
            ElseIf Right(Filter.ToUpper(), 3) = " OR" Then
                Filter = Filter.Substring(0, (Filter.Length - 3))
            End If
            dt = objfunctionBLL.GetPackageRate(Filter)
            If IsNothing(dt) Then
                grdPackageSearch.DataSource = Nothing
                grdPackageSearch.DataBind()
                _grenscript.RunScript(Me, "$('#PatientSearch').show();$('#divdemmy').hide();", True)
                _grenscript.RunScript(Me, "$('#SearchListDiv').hide();", True)

                _grenscript.RunScript(Me, "ShowError('Warning','No packages found in given criteria');", False)
                Exit Sub
            Else
                If dt.Rows.Count = 0 Then
                    grdPackageSearch.DataSource = Nothing
                    grdPackageSearch.DataBind()
                    _grenscript.RunScript(Me, "$('#PatientSearch').show();$('#divdemmy').hide();", True)
                    _grenscript.RunScript(Me, "$('#SearchListDiv').hide();", True)

                    _grenscript.RunScript(Me, "ShowError('Warning','No packages found in given criteria');", False)
                    Exit Sub
                End If
            End If


            If Val(hidHeight.Value) > 1 Then
                grdPackageSearch.PageSize = CInt(Val(hidHeight.Value))
            End If
            _grenscript.RunScript(Me, "$('#PatientSearch').show();$('#divdemmy').show();", True)
            _grenscript.RunScript(Me, "$('#SearchListDiv').show();", True)

            grdPackageSearch.DataSource = dt
            grdPackageSearch.DataBind()

        Catch ex As Exception
            dt.Dispose()

            _grenscript.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
            _grenscript.RunScript(Me, "ShowError('Warning','Failed to search packages');", False)
            'The export, with paging off, must not send the grid as it stood: it reports the failure
            If Not grdPackageSearch.AllowPaging Then Throw

        End Try
    End Sub

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Page.IsPostBack Then
            ddlPackageName.Focus()
            Dim objfunctionBLL As New SettingsBLL
            Dim objHosDto As HospitalDto
            Dim hosBl As New HospitalBLL
            Dim ct As New Criteria
            objHosDto = hosBl.Retrieve(ct)(0)
            hiddecimalcount.Value = CStr(objHosDto.HospitalDecimal)

            Dim lstItem As New ListItem("--Select--", "")
            Dim dtpackage As DataTable
            dtpackage = objfunctionBLL.GetPackageRate("")
            ddlPackageName.DataSource = dtpackage
            ddlPackageName.DataTextField = "PKC_DESC"
            ddlPackageName.DataValueField = "PK_CODE"
            ddlPackageName.DataBind()
            ddlPackageName.Items.Insert(0, lstItem)
        End If

    End Sub

    Protected Sub grdPackageSearch_PageIndexChanging(sender As Object, e As GridViewPageEventArgs) Handles grdPackageSearch.PageIndexChanging
        grdPackageSearch.PageIndex = e.NewPageIndex
        PackageSearch()
    End Sub


    Protected Sub btnExportExcel_ServerClick(sender As Object, e As System.EventArgs) Handles btnExportExcel.ServerClick
        Try

            ' Clears all content output from the buffer stream
            Response.Clear()

            ' Gets or sets a value indicating whether to buffer output and sends it after the response is completed.
            Response.Buffer = True

            ' Adds an HTML header to the output stream
            Response.AddHeader("content-disposition", "attachment;filename=PackageSearchResult.xls")

            ' Gets or Sets the HTTP character set of the output stream
            Response.Charset = ""

            ' Gets or sets the HTTP MIME type of the output stream
            Response.ContentType = "application/vnd.ms-excel"

            'StringWriter object writes information to a String.
            Dim sw As New StringWriter()

            ' HtmlTextWriter object writes HTML server control content to the given StringWriter
            Dim hw As New HtmlTextWriter(sw)

            'Disables the paging to export all the pages value
            grdPackageSearch.AllowPaging = False

            'Add the data to the grid to be exported
            PackageSearch()

            ' Render the GridView control to an HTML writer object
            grdPackageSearch.RenderControl(hw)

            'Write the HTML back to the browser.
            Response.Output.Write(sw.ToString)

            Response.Flush()

            'Ends the response so the rest of the page is not sent
            Response.SuppressContent = True
            Context.ApplicationInstance.CompleteRequest()

        Catch ex As Exception

            _grenscript.AddToLogFile("Method : " & System.Reflection.MethodInfo.GetCurrentMethod.Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")

            'Sends the page back in place of the download, with the failure shown
            Response.ClearHeaders()
            Response.Clear()
            _grenscript.RunScript(Me, "ShowError('Warning','Failed to export packages');", True)

        End Try
    End Sub


    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnClear.ServerClick
        _grenscript.RunScript(Me, "$('#SearchListDiv').hide();$('#divdemmy').hide();", True)
        grdPackageSearch.DataSource = Nothing
        grdPackageSearch.DataBind()
        ddlPackageName.SelectedIndex = 0
        ddlPackageName.Focus()
        _grenscript.RunScript(Me, " $('#DivPatInfo').fadeOut(1000);", False)
    End Sub

    Public Overrides Sub VerifyRenderingInServerForm(control As Control)
        ' Confirms that an HtmlForm control is rendered for the specified ASP.NET server control at run time.
    End Sub
End Class
