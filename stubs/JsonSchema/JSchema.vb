' Stand-in for Newtonsoft.Json.Schema, which cannot be had here (its licence rules it out).
' It holds only the members the project calls (JSchema.Parse, JToken.IsValid with its error
' list, ValidationError) and hands the validation on to the NJsonSchema package.
Imports System.Runtime.CompilerServices
Imports System.Threading.Tasks
Imports Newtonsoft.Json.Linq

Namespace Newtonsoft.Json.Schema

    ''' <summary>A parsed JSON schema.</summary>
    Public Class JSchema
        Friend Schema As NJsonSchema.JsonSchema

        Public Shared Function Parse(ByVal json As String) As JSchema
            ' Run off the calling thread so that a form's synchronisation context cannot block it.
            Dim parsed = Task.Run(Function() NJsonSchema.JsonSchema.FromJsonAsync(json)).GetAwaiter().GetResult()
            Return New JSchema With {.Schema = parsed}
        End Function
    End Class

    ''' <summary>One place where a JSON token breaks its schema.</summary>
    Public Class ValidationError
        Public Property Message As String
        Public Property LineNumber As Integer
        Public Property LinePosition As Integer
        Public Property Value As Object
        Public Property ErrorType As String
        Public Property ChildErrors As IList(Of ValidationError) = New List(Of ValidationError)

        Friend Shared Function FromNJson(ByVal e As NJsonSchema.Validation.ValidationError) As ValidationError
            Dim result As New ValidationError
            result.ErrorType = e.Kind.ToString()
            result.LineNumber = e.LineNumber
            result.LinePosition = e.LinePosition
            result.Message = e.Kind.ToString() & If(String.IsNullOrEmpty(e.Property), "", ": " & e.Property) & _
                ". Path '" & e.Path & "', line " & e.LineNumber & ", position " & e.LinePosition & "."
            If TypeOf e.Token Is JValue Then
                result.Value = CType(e.Token, JValue).Value
            Else
                result.Value = e.Property
            End If
            Dim child = TryCast(e, NJsonSchema.Validation.ChildSchemaValidationError)
            If child IsNot Nothing Then
                For Each errs In child.Errors.Values
                    For Each sub_ In errs
                        result.ChildErrors.Add(FromNJson(sub_))
                    Next
                Next
            End If
            Return result
        End Function
    End Class

    Public Module SchemaExtensions
        ''' <summary>True when the token fits the schema; errors receives every break found.</summary>
        <Extension()>
        Public Function IsValid(ByVal source As JToken, ByVal schema As JSchema, ByRef errors As IList(Of ValidationError)) As Boolean
            Dim found As New List(Of ValidationError)
            AddErrors(found, schema.Schema.Validate(source))
            errors = found
            Return found.Count = 0
        End Function

        ' An error inside an array item or an additional property is listed under its own path,
        ' not wrapped in the error of the item that holds it.
        Private Sub AddErrors(ByVal errors As IList(Of ValidationError), ByVal found As IEnumerable(Of NJsonSchema.Validation.ValidationError))
            For Each e In found
                Dim child = TryCast(e, NJsonSchema.Validation.ChildSchemaValidationError)
                If child IsNot Nothing AndAlso (e.Kind = NJsonSchema.Validation.ValidationErrorKind.ArrayItemNotValid _
                        OrElse e.Kind = NJsonSchema.Validation.ValidationErrorKind.AdditionalItemNotValid _
                        OrElse e.Kind = NJsonSchema.Validation.ValidationErrorKind.AdditionalPropertiesNotValid) Then
                    For Each errs In child.Errors.Values
                        AddErrors(errors, errs)
                    Next
                Else
                    errors.Add(ValidationError.FromNJson(e))
                End If
            Next
        End Sub
    End Module

End Namespace
