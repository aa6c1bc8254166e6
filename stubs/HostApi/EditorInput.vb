' Stand-in for the CAD host's .NET API, namespace EditorInput: the pickfirst selection and the
' select-all with its filter, written from the plug-in's calls. The host itself is not rebuilt.
Imports System.Text
Imports System.Text.RegularExpressions
Imports ZwSoft.ZwCAD.ApplicationServices
Imports ZwSoft.ZwCAD.Colors
Imports ZwSoft.ZwCAD.DatabaseServices

Namespace ZwSoft.ZwCAD.EditorInput

    Public Enum PromptStatus
        OK
        [Error]
    End Enum

    Public Class PromptSelectionResult
        Public ReadOnly Status As PromptStatus
        Public ReadOnly Value As SelectionSet

        Friend Sub New(ids() As ObjectId)
            If ids.Length > 0 Then
                Status = PromptStatus.OK
                Value = SelectionSet.FromObjectIds(ids)
            Else
                Status = PromptStatus.Error
            End If
        End Sub
    End Class

    Public Class SelectedObject
        Public ReadOnly ObjectId As ObjectId

        Friend Sub New(id As ObjectId)
            ObjectId = id
        End Sub
    End Class

    ''' <summary>
    ''' A set of objects; it enumerates them as SelectedObject.
    ''' </summary>
    Public Class SelectionSet
        Implements IEnumerable, IDisposable

        Private ReadOnly m_Ids() As ObjectId

        Private Sub New(ids() As ObjectId)
            m_Ids = ids
        End Sub

        Public Shared Function FromObjectIds(ids() As ObjectId) As SelectionSet
            Return New SelectionSet(CType(ids.Clone(), ObjectId()))
        End Function

        Public ReadOnly Property Count As Integer
            Get
                Return m_Ids.Length
            End Get
        End Property

        Public Function GetObjectIds() As ObjectId()
            Return CType(m_Ids.Clone(), ObjectId())
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Ids.Select(Function(id) New SelectedObject(id)).GetEnumerator()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' Group codes and values that an entity must match. Every top-level entry must hold; a
    ''' -4 "&lt;OR" ... "OR&gt;" group holds when any entry inside holds, and -4 "&lt;Not" ...
    ''' "Not&gt;" when the entry inside fails.
    ''' </summary>
    Public Class SelectionFilter
        Private ReadOnly m_Values() As TypedValue

        Public Sub New(values() As TypedValue)
            m_Values = values
        End Sub

        Friend Function Matches(ent As Entity) As Boolean
            Dim pos As Integer = 0
            While pos < m_Values.Length
                If Not Evaluate(ent, pos) Then Return False
            End While
            Return True
        End Function

        ''' <summary>
        ''' Evaluates the entry or operator group that starts at pos, and moves pos past it.
        ''' </summary>
        Private Function Evaluate(ent As Entity, ByRef pos As Integer) As Boolean
            Dim tv As TypedValue = m_Values(pos)
            pos += 1
            If tv.TypeCode <> DxfCode.Operator Then Return Holds(ent, tv.TypeCode, tv.Value)

            Dim results As New List(Of Boolean)
            While Not (m_Values(pos).TypeCode = DxfCode.Operator AndAlso CStr(m_Values(pos).Value).EndsWith(">"))
                results.Add(Evaluate(ent, pos))
            End While
            pos += 1
            If String.Equals(CStr(tv.Value), "<OR", StringComparison.OrdinalIgnoreCase) Then
                Return results.Contains(True)
            End If
            ' The only other group the plug-in sends is "<Not", around one entry.
            Return Not results(0)
        End Function

        ''' <summary>
        ''' Numbers compare as numbers: 62 colour index (0 ByBlock, 256 ByLayer), 420 true colour as
        ''' red * 65536 + green * 256 + blue, 370 lineweight. Names compare as patterns: 0 DXF name,
        ''' 2 block name, 6 linetype, 8 layer, 410 layout, 430 "book$colour". An entity without the
        ''' value fails.
        ''' </summary>
        Private Shared Function Holds(ent As Entity, code As Integer, value As Object) As Boolean
            Dim c As Color = ent.Color
            Select Case code
                Case 0
                    Return MatchesPattern(ent.DxfName, CStr(value))
                Case 2
                    Return TypeOf ent Is BlockReference AndAlso MatchesPattern(CType(ent, BlockReference).Name, CStr(value))
                Case 6
                    Return MatchesPattern(ent.Linetype, CStr(value))
                Case 8
                    Return MatchesPattern(ent.Layer, CStr(value))
                Case 62
                    Return c.ColorMethod <> ColorMethod.ByColor AndAlso c.ColorIndex = CDbl(value)
                Case 370
                    Return CInt(ent.LineWeight) = CDbl(value)
                Case 410
                    Return MatchesPattern(ent.m_Owner.LayoutName, CStr(value))
                Case 420
                    Return c.ColorMethod = ColorMethod.ByColor AndAlso c.Red * 65536 + c.Green * 256 + c.Blue = CDbl(value)
                Case 430
                    Return c.HasBookName AndAlso MatchesPattern(c.BookName & "$" & c.ColorName, CStr(value))
            End Select
            Return False
        End Function

        ''' <summary>
        ''' Compares without case; "," separates alternatives, "*" matches any run of characters
        ''' and a backquote makes the next character literal.
        ''' </summary>
        Private Shared Function MatchesPattern(text As String, pattern As String) As Boolean
            Dim expression As New StringBuilder("^(?:")
            Dim i As Integer = 0
            While i < pattern.Length
                Dim ch As Char = pattern(i)
                If ch = "`"c AndAlso i + 1 < pattern.Length Then
                    i += 1
                    expression.Append(Regex.Escape(pattern(i).ToString()))
                ElseIf ch = "*"c Then
                    expression.Append(".*")
                ElseIf ch = ","c Then
                    expression.Append("|")
                Else
                    expression.Append(Regex.Escape(ch.ToString()))
                End If
                i += 1
            End While
            expression.Append(")$")
            Return Regex.IsMatch(text, expression.ToString(), RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function
    End Class

    ''' <summary>
    ''' A document's command line: its pickfirst selection and select-all.
    ''' </summary>
    Public Class Editor
        Private ReadOnly m_Document As Document
        Private m_Pickfirst() As ObjectId = {}

        Friend Sub New(doc As Document)
            m_Document = doc
        End Sub

        ''' <summary>
        ''' Status OK with the pickfirst set when it holds objects, Error when it is empty.
        ''' </summary>
        Public Function SelectImplied() As PromptSelectionResult
            Return New PromptSelectionResult(m_Pickfirst)
        End Function

        ''' <summary>
        ''' Replaces the pickfirst set (Nothing clears it) and raises ImpliedSelectionChanged.
        ''' </summary>
        Public Sub SetImpliedSelection(selection As SelectionSet)
            SetImpliedSelection(If(selection Is Nothing, Nothing, selection.GetObjectIds()))
        End Sub

        Public Sub SetImpliedSelection(ids() As ObjectId)
            m_Pickfirst = If(ids, {})
            m_Document.OnImpliedSelectionChanged()
        End Sub

        ''' <summary>
        ''' The stand-in draws nothing, so there is no screen to bring up to date.
        ''' </summary>
        Public Sub UpdateScreen()
        End Sub

        ''' <summary>
        ''' The entities of model and paper space that pass the filter: status OK, or Error when
        ''' none pass.
        ''' </summary>
        Public Function SelectAll(filter As SelectionFilter) As PromptSelectionResult
            Dim found = m_Document.Database.LayoutEntities().Where(Function(id) filter.Matches(CType(id.GetObject(OpenMode.ForRead), Entity)))
            Return New PromptSelectionResult(found.ToArray())
        End Function
    End Class

End Namespace
