''' <summary>
''' A Windows form that looks up codes through the PrireNia SOAP service. A code type is chosen in
''' comboType, and one of two lookups is run with the text in textToken. Button2 runs a search on
''' textQuery and lists every returned WebServiceResult in textResults. Button3 fetches one code
''' from textCode into textCodeDetails. Both lookups create and close their own client per click and
''' print results through ReportResult.
''' </summary>
Public Class MainForm

    ''' <summary>
    ''' The combo's selected index is used directly as an index into this array, so the combo's item
    ''' n must correspond to codeTypes(n).
    ''' </summary>
    Private codeTypes() As String = {"NPI", "HCPCS", "CLIA", "NDC", "HPTC", "NAICS", "ICD10"}

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selecting index 0 on load means codeTypes gets a valid index ("NPI") even if the user
        ' never touches the combo.
        comboType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Appends rather than replaces, so callers clear the box first. Pairs with an empty Value are
    ''' skipped, leaving only filled fields under each "Code:" header.
    ''' </summary>
    Private Sub ReportResult(ByVal result As PrireNia.WebServiceResult, ByVal textBox As TextBox)
        textBox.Text &= "=======================================" & Environment.NewLine
        textBox.Text &= "Code: " & result.Key & Environment.NewLine
        For ix As Integer = 0 To result.ResultSet.Length - 1
            If result.ResultSet(ix).Value = String.Empty Then Continue For
            textBox.Text &= "    [" & result.ResultSet(ix).Name & "] = " & result.ResultSet(ix).Value & Environment.NewLine
        Next
        textBox.Text &= Environment.NewLine
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ObjWS As New PrireNia.wspHVLookupSoapClient
        Dim message As String
        ' The service fills the message out argument, but this handler never displays it.
        Dim results() As PrireNia.WebServiceResult = ObjWS.Query(codeTypes(comboType.SelectedIndex), textQuery.Text, textToken.Text, message)
        ObjWS.Close()
        ' Clearing before the loop stops ReportResult's appends from piling onto the previous
        ' search's output.
        textResults.Text = String.Empty
        For ix As Integer = 0 To results.Length - 1
            ReportResult(results(ix), textResults)
        Next
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ObjWS As New PrireNia.wspHVLookupSoapClient
        Dim message As String
        Dim result As PrireNia.WebServiceResult = ObjWS.QueryItem(codeTypes(comboType.SelectedIndex), textCode.Text, textToken.Text, message)
        ObjWS.Close()
        textCodeDetails.Text = String.Empty
        ReportResult(result, textCodeDetails)
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
