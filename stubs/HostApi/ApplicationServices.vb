' Stand-in for the CAD host's .NET API, namespaces ApplicationServices and ApplicationServices.Core:
' the session, its documents and its system variables, written from the plug-in's calls and what the
' example host needs. The host itself is not rebuilt.
Imports ZwSoft.ZwCAD.DatabaseServices
Imports ZwSoft.ZwCAD.EditorInput

Namespace ZwSoft.ZwCAD.ApplicationServices

    Public Class Application
        ''' <summary>
        ''' The stand-in has no help viewer, so the topic is only written to the console.
        ''' </summary>
        Public Shared Sub InvokeHelp(parent As Object, topic As String)
            Console.WriteLine("Help topic: " & topic)
        End Sub
    End Class

    ''' <summary>
    ''' An open drawing: its database, its editor and the event raised when its pickfirst selection
    ''' changes.
    ''' </summary>
    Public Class Document
        Public ReadOnly Database As Database
        Public ReadOnly Editor As Editor

        Public Event ImpliedSelectionChanged(sender As Object, e As EventArgs)

        Public Sub New(db As Database)
            Database = db
            Editor = New Editor(Me)
        End Sub

        Friend Sub OnImpliedSelectionChanged()
            RaiseEvent ImpliedSelectionChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' The stand-in runs on one thread, so the lock only marks where the plug-in changes the
        ''' drawing.
        ''' </summary>
        Public Function LockDocument() As DocumentLock
            Return New DocumentLock
        End Function
    End Class

    Public Class DocumentLock
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class DocumentCollectionEventArgs
        Inherits EventArgs
    End Class

    Public Class DocumentDestroyedEventArgs
        Inherits EventArgs

        Public ReadOnly FileName As String

        Public Sub New(fileName As String)
            Me.FileName = fileName
        End Sub
    End Class

    Public Class SystemVariableChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Name As String

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class DocumentCollection
        Private m_Active As Document

        Public Event DocumentBecameCurrent(sender As Object, e As DocumentCollectionEventArgs)
        Public Event DocumentDestroyed(sender As Object, e As DocumentDestroyedEventArgs)

        ''' <summary>
        ''' Making a document active raises DocumentBecameCurrent.
        ''' </summary>
        Public Property MdiActiveDocument As Document
            Get
                Return m_Active
            End Get
            Set(value As Document)
                m_Active = value
                RaiseEvent DocumentBecameCurrent(Me, New DocumentCollectionEventArgs)
            End Set
        End Property
    End Class

End Namespace

Namespace ZwSoft.ZwCAD.ApplicationServices.Core

    ''' <summary>
    ''' The session: its documents and its system variables.
    ''' </summary>
    Public Class Application
        Public Shared ReadOnly DocumentManager As New DocumentCollection

        ''' <summary>
        ''' A new session's values of the variables the plug-in reads; names compare without case.
        ''' CVPORT 2 is model space, SELECTSIMILARMODE 130 is layer and name.
        ''' </summary>
        Private Shared ReadOnly s_Variables As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase) From {
            {"CPROFILE", "<<Unnamed Profile>>"},
            {"DWGTITLED", 0},
            {"DWGNAME", "Drawing1.dwg"},
            {"DWGPREFIX", ""},
            {"CVPORT", 2},
            {"CTAB", "Model"},
            {"CMDNAMES", ""},
            {"SELECTSIMILARMODE", 130}
        }

        Public Shared Event SystemVariableChanged(sender As Object, e As SystemVariableChangedEventArgs)
        Public Shared Event QuitWillStart(sender As Object, e As EventArgs)

        Public Shared Function GetSystemVariable(name As String) As Object
            Return s_Variables(name)
        End Function

        Public Shared Sub SetSystemVariable(name As String, value As Object)
            s_Variables(name) = value
            RaiseEvent SystemVariableChanged(Nothing, New SystemVariableChangedEventArgs(name))
        End Sub

        ''' <summary>
        ''' Raises QuitWillStart, as the host does when it begins to close.
        ''' </summary>
        Public Shared Sub Quit()
            RaiseEvent QuitWillStart(Nothing, EventArgs.Empty)
        End Sub
    End Class

End Namespace
