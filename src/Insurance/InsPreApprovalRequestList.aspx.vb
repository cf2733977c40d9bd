Imports System
Imports System.Data
Imports System.Text
Imports System.Web
Imports System.Web.UI
Imports System.Web.UI.WebControls
Imports System.Web.UI.HtmlControls
Imports System.IO
Imports Cylaza.Mediware.CAS.Domain


''' <summary>
''' Backs a search page for pending pre-approval requests: it sets filter defaults, normalises typed
''' patient numbers, resets the form and exports a posted HTML table as an Excel download. On first
''' load, every option in both checkbox lists is ticked and the second radio option is chosen.
''' Patient numbers are converted either on a server postback or through a shared page method that
''' client script can call. The export reads markup from hidden fields and needs a full postback,
''' which is why Page_Load registers the hidden button. Clearing reloads the same URL, so the
''' first-load defaults are applied again.
''' </summary>
Public Class Insurance_InsPreApprovalRequestList
    Inherits System.Web.UI.Page
    Implements System.Web.SessionState.IRequiresSessionState

    Protected WithEvents Head1 As Global.System.Web.UI.HtmlControls.HtmlHead
    Protected WithEvents hdnType As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdnMode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents ScriptManager1 As Global.System.Web.UI.ScriptManager
    Protected WithEvents divLoadMessage As Global.System.Web.UI.UpdateProgress
    Protected WithEvents Span5 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtFDate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents Span6 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtTDate As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents Span2 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtInsurance As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents Hidden1 As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents Span7 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents Div_TPAName As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents hidTPACode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents Span3 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents txtSearchPatientID As Global.System.Web.UI.HtmlControls.HtmlInputText
    Protected WithEvents Span1 As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents CheckBoxList1 As Global.System.Web.UI.WebControls.CheckBoxList
    Protected WithEvents CheckBoxList2 As Global.System.Web.UI.WebControls.CheckBoxList
    Protected WithEvents hidInsCode As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents RadioButtonList3 As Global.System.Web.UI.WebControls.RadioButtonList
    Protected WithEvents btnClear As Global.System.Web.UI.HtmlControls.HtmlInputButton
    Protected WithEvents AppSearch As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents hidden_button As Global.System.Web.UI.WebControls.Button
    ''' <summary>
    ''' Its posted value becomes the maroon heading line above the exported table.
    ''' </summary>
    Protected WithEvents hdn_banner As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    ''' <summary>
    ''' Its posted value is written into the Excel export as raw markup, so whatever HTML it carries
    ''' shapes the spreadsheet contents.
    ''' </summary>
    Protected WithEvents hdn_value As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdn_header As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdn_footer As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdn_radiovalue As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents litData As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents div_header As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents div_footer As Global.System.Web.UI.HtmlControls.HtmlGenericControl
    Protected WithEvents hdn_url As Global.System.Web.UI.HtmlControls.HtmlInputHidden
    Protected WithEvents hdn_btnclick As Global.System.Web.UI.HtmlControls.HtmlButton
    Protected WithEvents UpdatePanel1 As Global.System.Web.UI.UpdatePanel
    Protected WithEvents form1 As Global.System.Web.UI.HtmlControls.HtmlForm

    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim gen As New GenFunction
        ' Runs before any control work so that the session is checked ahead of the export and
        ' conversion handlers.
        gen.CheckSession()
        ' A file download cannot be returned by an asynchronous UpdatePanel postback, so the
        ' hidden button is forced to post back in full.
        ScriptManager1.RegisterPostBackControl(hidden_button)
        Try
            ' Defaults are applied only on the first GET, so postbacks keep the user's choices.
            If Not IsPostBack Then
                Dim i As Integer
                For i = 0 To CheckBoxList1.Items.Count - 1
                    CheckBoxList1.Items(i).Selected = True
                Next
                For i = 0 To CheckBoxList2.Items.Count - 1
                    CheckBoxList2.Items(i).Selected = True
                Next
                ' Index 1 assumes the list has at least two items; with fewer, the exception is
                ' caught and logged below.
                RadioButtonList3.Items(1).Selected = True
            End If
        Catch ex As Exception
            Dim gen1 As New GenFunction
            gen1.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Private Sub RunScript(ByVal Script As String, Optional ByVal addScriptTag As Boolean = False)
        If addScriptTag Then
            ' Wrapping in a jQuery ready handler delays the script until the DOM has loaded, which
            ' assumes jQuery is on the page.
            Script = "$(document).ready(function() {   " + Script + "});"
        End If
        ' The key joins a timestamp with a random number so that several scripts registered in the
        ' same request do not share a key and get dropped.
        ScriptManager.RegisterClientScriptBlock(Me, Me.GetType, DateTime.Now.ToString("yyyyMMddHHmmss") + CStr(Rnd(1500)), Script, True)
    End Sub

    Protected Sub hidden_button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles hidden_button.Click
        Dim dt As New DataTable
        Dim objInsurance As New InsuranceBLL
        Dim htmlTW As HtmlTextWriter
        Dim sb As New StringBuilder()
        Dim stringwriter As New StringWriter(sb)
        htmlTW = New HtmlTextWriter(stringwriter)
        Try
            Dim ltr As New Literal
            ltr.Text = hdn_value.Value
            ' Rendering a Literal holding the posted markup just copies that text into the string
            ' buffer, which is written after the headings below.
            ltr.RenderControl(htmlTW)
            dt = objInsurance.GetHospitalDetails()
            Response.AppendHeader("content-disposition", "attachment;filename=PendingPrerequestList.xls")
            ' The hospital name, address and phone come from the first row only, and the header is
            ' skipped when no row is returned.
            If dt.Rows.Count > 0 Then
                Response.Write("<center><span style='color:Purple'><b>" & dt.Rows(0).Item("hoc_name").ToString & "</b><br/>" & dt.Rows(0).Item("Address").ToString & "<br />" & dt.Rows(0).Item("hoc_phone").ToString & "</span></center><br>")
            End If
            Response.Write("<span style='color:Maroon'><b>" + hdn_banner.Value + "</b><br /></span><br>")
            Response.Charset = ""
            Response.Cache.SetCacheability(HttpCacheability.NoCache)
            ' The HTML body is sent with an Excel MIME type and an .xls attachment name, so the
            ' browser opens it as a spreadsheet.
            Response.ContentType = "application/vnd.ms-excel"
            EnableViewState = False
            Response.Write(stringwriter.ToString())
            Response.Write("<br><span style='color:Purple;'>Date and Time : " & Format(Date.Now, "MMM d yyyy dddd HH:mm:ss") & "</span>")
            Response.Write("<br><span style='color:Purple;'>Printed User : " & Session("UserName") & "</span>")
            Response.Write("<br><span style='color:Purple;'></span>")
            ' Ends the response here so that the normal page markup is not appended to the
            ' downloaded file.
            Response.End()

        Catch ex As Exception
            Dim gen1 As New GenFunction
            gen1.AddToLogFile("Method : " & Reflection.MethodBase.GetCurrentMethod().Name & " , Exception: " & ex.Message & " Exception Path : " & System.Web.HttpContext.Current.Request.RawUrl, ex, "", "")
        End Try
    End Sub

    Protected Sub hdn_btnclick_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles hdn_btnclick.ServerClick
        ' A blank ID is left untouched; otherwise the trimmed, upper-cased value is replaced with
        ' its converted form.
        If txtSearchPatientID.Value.Trim <> "" Then
            txtSearchPatientID.Value = New PatientBLL().PatientNumberConvert(txtSearchPatientID.Value.Trim.ToUpper)
        End If
    End Sub
    ''' <summary>
    ''' Gives client script the same trim, upper-case and convert steps without a postback, and ptno
    ''' must not be Nothing because Trim is called on it.
    ''' </summary>
    <System.Web.Services.WebMethod()> _
    Public Shared Function PatientNumberConvert(ByVal ptno As String) As String
        Return New PatientBLL().PatientNumberConvert(ptno.Trim.ToUpper)
    End Function

    Protected Sub btnClear_ServerClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.ServerClick
        ' Redirecting to the current URL starts a fresh GET, so IsPostBack is false and Page_Load
        ' restores the default selections; passing True ends the current response.
        Response.Redirect(HttpContext.Current.Request.Url.ToString(), True)
    End Sub
End Class
