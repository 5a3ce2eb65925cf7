' Stand-in of the lookup web service (see Program.vb): answers the four operations from codes.txt.
' It does no sign-in: any non-empty token is accepted.
Public Class LookupService
    Implements wspHVLookupSoap

    Private Shared ReadOnly Codes As WebServiceResult() = Load()

    ' Each line of codes.txt is a code: type|key|Name=Value|Name=Value...
    Private Shared Function Load() As WebServiceResult()
        Dim lines = IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "codes.txt"))
        Return lines.Where(Function(line) line <> "").Select(
            Function(line)
                Dim parts = line.Split("|"c)
                Return New WebServiceResult With {.Type = parts(0), .Key = parts(1), .ResultSet = parts.Skip(2).Select(
                    Function(field) New Pair With {.Name = field.Substring(0, field.IndexOf("="c)), .Value = field.Substring(field.IndexOf("="c) + 1)}).ToArray()}
            End Function).ToArray()
    End Function

    ' The error text for a request that gets no codes, or Nothing.
    Private Shared Function Refusal(type As String, token As String) As String
        If String.IsNullOrEmpty(token) Then Return "A security token is required."
        If Not Codes.Any(Function(code) code.Type = type) Then Return "Unknown code type: " & type
        Return Nothing
    End Function

    Private Shared Function Contains(text As String, part As String) As Boolean
        Return text IsNot Nothing AndAlso text.IndexOf(If(part, ""), StringComparison.OrdinalIgnoreCase) >= 0
    End Function

    Public Function Query(request As QueryRequest) As QueryResponse Implements wspHVLookupSoap.Query
        Dim body = request.Body
        Dim refused = Refusal(body.Type, body.Token)
        If refused IsNot Nothing Then Return New QueryResponse(New QueryResponseBody(New WebServiceResult() {}, refused))
        Dim words = If(body.QueryString, "").Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)
        Dim found = Codes.Where(Function(code) code.Type = body.Type AndAlso words.All(
            Function(word) Contains(code.Key, word) OrElse code.ResultSet.Any(Function(field) Contains(field.Value, word))))
        Return New QueryResponse(New QueryResponseBody(found.ToArray(), Nothing))
    End Function

    Public Function QueryItem(request As QueryItemRequest) As QueryItemResponse Implements wspHVLookupSoap.QueryItem
        Dim body = request.Body
        Dim refused = Refusal(body.Type, body.Token)
        Dim found = Codes.FirstOrDefault(Function(code) refused Is Nothing AndAlso code.Type = body.Type AndAlso code.Key = body.SearchRequest)
        If found IsNot Nothing Then Return New QueryItemResponse(New QueryItemResponseBody(found, Nothing))
        Dim empty As New WebServiceResult With {.Type = body.Type, .Key = body.SearchRequest, .ResultSet = New Pair() {}}
        Return New QueryItemResponse(New QueryItemResponseBody(empty, If(refused, "No " & body.Type & " code " & body.SearchRequest)))
    End Function

    Public Function QueryNPI(request As QueryNPIRequest) As QueryNPIResponse Implements wspHVLookupSoap.QueryNPI
        Dim body = request.Body, refused As String = Nothing
        Dim found = FindNPI(body.criteriaFields, Nothing, body.pageNo, body.pageSize, body.token, refused)
        Return New QueryNPIResponse(New QueryNPIResponseBody(found, refused))
    End Function

    Public Function QueryNPIStrict(request As QueryNPIStrictRequest) As QueryNPIStrictResponse Implements wspHVLookupSoap.QueryNPIStrict
        Dim body = request.Body, refused As String = Nothing
        Dim found = FindNPI(body.criteriaFields, body.orderField, body.pageNo, body.pageSize, body.token, refused)
        Return New QueryNPIStrictResponse(New QueryNPIStrictResponseBody(found, refused))
    End Function

    ' The NPI records that meet every criterion, ordered by orderField when one is given, then page
    ' pageNo (counted from 1) of pageSize records.
    Private Shared Function FindNPI(criteria As QueryField(), orderField As NPIFields?, pageNo As Integer, pageSize As Integer, token As String, ByRef refused As String) As WebServiceResult()
        refused = Refusal("NPI", token)
        If refused Is Nothing AndAlso (pageNo < 1 OrElse pageSize < 1) Then refused = "pageNo and pageSize must be 1 or more."
        If refused IsNot Nothing Then Return New WebServiceResult() {}
        Dim found = Codes.Where(Function(code) code.Type = "NPI" AndAlso If(criteria, New QueryField() {}).All(
            Function(criterion)
                Dim value = FieldValue(code, criterion.Field)
                If criterion.IsExactMatch Then Return String.Equals(value, criterion.ComparisonValue, StringComparison.OrdinalIgnoreCase)
                Return Contains(value, criterion.ComparisonValue)
            End Function))
        If orderField.HasValue Then found = found.OrderBy(Function(code) FieldValue(code, orderField.Value), StringComparer.OrdinalIgnoreCase)
        Return found.Skip((pageNo - 1) * pageSize).Take(pageSize).ToArray()
    End Function

    Private Shared Function FieldValue(code As WebServiceResult, field As NPIFields) As String
        Dim pair = code.ResultSet.FirstOrDefault(Function(p) p.Name = field.ToString())
        Return If(pair Is Nothing, "", pair.Value)
    End Function
End Class
