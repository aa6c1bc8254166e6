' Stand-in for the CAD host's .NET API, namespace Runtime: written from the plug-in's calls; the host
' itself is not rebuilt.
Namespace ZwSoft.ZwCAD.Runtime

    Public Enum CommandFlags
        Session = 1
    End Enum

    ''' <summary>
    ''' Marks the method the host runs when the user types the command name. The stand-in keeps no
    ''' command table, so the arguments are not stored.
    ''' </summary>
    <AttributeUsage(AttributeTargets.Method)>
    Public Class CommandMethodAttribute
        Inherits Attribute

        Public Sub New(group As String, name As String, flags As CommandFlags)
        End Sub
    End Class

    ''' <summary>
    ''' The run-time class of a drawing object; Name is its class name, e.g. "AcDbLine".
    ''' </summary>
    Public Class RXClass
        Public ReadOnly Name As String

        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

End Namespace
