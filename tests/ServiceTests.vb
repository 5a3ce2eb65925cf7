' QueryNPI and QueryNPIStrict, and the error paths of all four operations, through the client as
' configured.
Public Class ServiceTests
    ''' <summary>
    ''' Any non-empty token; the refused-request test passes an empty string to get a refusal
    ''' instead.
    ''' </summary>
    Private Const Token = "TEST-TOKEN"

    Private Shared Function Criterion(field As NPIFields, value As String, exact As Boolean) As QueryField
        Return New QueryField With {.Field = field, .ComparisonValue = value, .IsExactMatch = exact}
    End Function

    ''' <summary>
    ''' Only the keys are kept, in the order returned, so assertions check both which records came
    ''' back and their order.
    ''' </summary>
    Private Shared Function Keys(results As WebServiceResult()) As String()
        Return results.Select(Function(result) result.Key).ToArray()
    End Function

    <Fact>
    Sub QueryNPIReturnsThePageOfRecordsMeetingEveryCriterion()
        Dim message As String = Nothing
        ' Both criteria must hold: an exact LastName and a City containing "spring" in any case.
        Dim results = New wspHVLookupSoapClient().QueryNPI({Criterion(NPIFields.LastName, "DOE", True), Criterion(NPIFields.City, "spring", False)}, 1, 10, Token, message)
        Assert.Equal({"1043248818", "1215930367"}, Keys(results))
        Assert.Null(message)
    End Sub

    <Fact>
    Sub QueryNPIStrictPagesInTheOrderOfTheOrderField()
        Dim client As New wspHVLookupSoapClient(), message As String = Nothing
        Dim criteria = {Criterion(NPIFields.City, "SPRINGFIELD", True)}
        ' Three records match. Page 1 of size 2 holds the first two in Phone order, and page 2
        ' skips (2 - 1) * 2 = 2 records, which leaves only the third.
        Assert.Equal({"1598765432", "1043248818"}, Keys(client.QueryNPIStrict(criteria, NPIFields.Phone, 1, 2, Token, message)))
        Assert.Equal({"1215930367"}, Keys(client.QueryNPIStrict(criteria, NPIFields.Phone, 2, 2, Token, message)))
    End Sub

    <Fact>
    Sub PartialMatchFindsWhatExactMatchDoesNot()
        Dim client As New wspHVLookupSoapClient(), message As String = Nothing
        Assert.Equal(2, client.QueryNPI({Criterion(NPIFields.LastName, "do", False)}, 1, 10, Token, message).Length)
        ' "do" is part of two last names but equal to none, so the exact form finds nothing.
        Assert.Empty(client.QueryNPI({Criterion(NPIFields.LastName, "do", True)}, 1, 10, Token, message))
    End Sub

    <Fact>
    Sub UnknownCodeComesBackEmptyWithErrorText()
        Dim message As String = Nothing
        Dim result = New wspHVLookupSoapClient().QueryItem("NPI", "0000000000", Token, message)
        ' An unknown code still comes back as a result that carries the requested key, with no
        ' fields.
        Assert.Equal("0000000000", result.Key)
        Assert.Empty(result.ResultSet)
        Assert.NotEmpty(message)
    End Sub

    <Fact>
    Sub RefusedRequestsGetErrorTextAndNoCodes()
        Dim client As New wspHVLookupSoapClient(), message As String = Nothing
        ' message is reset before each call, so every NotEmpty check sees only that call's text:
        ' here an empty token, then an unknown type, then pageNo 0.
        Assert.Empty(client.Query("NPI", "Doe", "", message))
        Assert.NotEmpty(message)
        message = Nothing
        Assert.Empty(client.Query("NPX", "Doe", Token, message))
        Assert.NotEmpty(message)
        message = Nothing
        Assert.Empty(client.QueryNPI({Criterion(NPIFields.LastName, "DOE", True)}, 0, 10, Token, message))
        Assert.NotEmpty(message)
    End Sub
End Class
