' Stand-in for the CAD host's .NET API, namespace DatabaseServices: a drawing kept in memory, with
' the members the plug-in calls and those the example host needs to put a drawing together. The
' host itself is not rebuilt.
Imports ZwSoft.ZwCAD.Colors
Imports ZwSoft.ZwCAD.Runtime

Namespace ZwSoft.ZwCAD.DatabaseServices

    Public Enum OpenMode
        ForRead
    End Enum

    ''' <summary>
    ''' Lineweights in hundredths of a millimetre, with the negative ByLayer, ByBlock and default;
    ''' any other number of hundredths is a lineweight too.
    ''' </summary>
    Public Enum LineWeight
        ByDefault = -3
        ByBlock = -2
        ByLayer = -1
        Weight025 = 25
        Weight050 = 50
    End Enum

    ''' <summary>
    ''' Group codes the plug-in names in its selection filters.
    ''' </summary>
    Public Enum DxfCode
        [Operator] = -4
        Start = 0
        LayoutName = 410
    End Enum

    ''' <summary>
    ''' Refers to one object of a drawing; Null refers to none.
    ''' </summary>
    Public Structure ObjectId
        Private ReadOnly m_Object As DBObject

        Public Shared ReadOnly Null As ObjectId

        Friend Sub New(obj As DBObject)
            m_Object = obj
        End Sub

        Public ReadOnly Property IsNull As Boolean
            Get
                Return m_Object Is Nothing
            End Get
        End Property

        ''' <summary>
        ''' Objects are never erased in the stand-in, so every id that refers to one is valid.
        ''' </summary>
        Public ReadOnly Property IsValid As Boolean
            Get
                Return Not IsNull
            End Get
        End Property

        Public Function GetObject(mode As OpenMode) As DBObject
            Return m_Object
        End Function
    End Structure

    Public Class ObjectIdCollection
        Inherits List(Of ObjectId)

        Public Sub New(ids() As ObjectId)
            MyBase.New(ids)
        End Sub
    End Class

    Public Class DBObject
        Private ReadOnly m_ClassName As String
        Friend m_Database As Database

        Protected Sub New(className As String)
            m_ClassName = className
        End Sub

        Public Function GetRXClass() As RXClass
            Return New RXClass(m_ClassName)
        End Function
    End Class

    Public Class LayerTableRecord
        Inherits DBObject

        Public ReadOnly Name As String
        Public Property IsFrozen As Boolean
        Public Property IsOff As Boolean

        Public Sub New(name As String)
            MyBase.New("AcDbLayerTableRecord")
            Me.Name = name
        End Sub
    End Class

    ''' <summary>
    ''' A block's definition: model space, paper space, a block, or an external reference. It
    ''' enumerates the ids of its entities.
    ''' </summary>
    Public Class BlockTableRecord
        Inherits DBObject
        Implements IEnumerable

        Public Shared ReadOnly ModelSpace As String = "*Model_Space"
        Public Shared ReadOnly PaperSpace As String = "*Paper_Space"

        Public ReadOnly Name As String
        Public Property IsFromExternalReference As Boolean
        Private ReadOnly m_Entities As New List(Of ObjectId)

        Public Sub New(name As String)
            MyBase.New("AcDbBlockTableRecord")
            Me.Name = name
        End Sub

        ''' <summary>
        ''' The layout that code 410 names for an entity of this block: "Model" for model space.
        ''' </summary>
        Friend ReadOnly Property LayoutName As String
            Get
                Return If(Name = ModelSpace, "Model", "Layout1")
            End Get
        End Property

        Public Function AppendEntity(ent As Entity) As ObjectId
            ent.m_Database = m_Database
            ent.m_Owner = Me
            Dim id As New ObjectId(ent)
            m_Entities.Add(id)
            Return id
        End Function

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Entities.GetEnumerator()
        End Function
    End Class

    Public Class BlockTable
        Inherits DBObject

        Private ReadOnly m_Records As New Dictionary(Of String, ObjectId)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New()
            MyBase.New("AcDbBlockTable")
        End Sub

        Default Public ReadOnly Property Item(name As String) As ObjectId
            Get
                Return m_Records(name)
            End Get
        End Property

        Public Function Add(record As BlockTableRecord) As ObjectId
            record.m_Database = m_Database
            Dim id As New ObjectId(record)
            m_Records.Add(record.Name, id)
            Return id
        End Function
    End Class

    ''' <summary>
    ''' A drawing: its block table, with model and paper space, and its layers, with layer 0.
    ''' </summary>
    Public Class Database
        Private ReadOnly m_BlockTable As New BlockTable
        Private ReadOnly m_Layers As New Dictionary(Of String, ObjectId)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly TransactionManager As New TransactionManager
        Public ReadOnly BlockTableId As ObjectId

        Public Sub New()
            m_BlockTable.m_Database = Me
            BlockTableId = New ObjectId(m_BlockTable)
            m_BlockTable.Add(New BlockTableRecord(BlockTableRecord.ModelSpace))
            m_BlockTable.Add(New BlockTableRecord(BlockTableRecord.PaperSpace))
            AddLayer(New LayerTableRecord("0"))
        End Sub

        Public Function AddLayer(layer As LayerTableRecord) As ObjectId
            Dim id As New ObjectId(layer)
            m_Layers.Add(layer.Name, id)
            Return id
        End Function

        Friend Function FindLayer(name As String) As ObjectId
            Dim id As ObjectId = ObjectId.Null
            m_Layers.TryGetValue(name, id)
            Return id
        End Function

        ''' <summary>
        ''' The entities of model space and paper space, which a select-all looks through.
        ''' </summary>
        Friend Iterator Function LayoutEntities() As IEnumerable(Of ObjectId)
            For Each space As String In {BlockTableRecord.ModelSpace, BlockTableRecord.PaperSpace}
                For Each id As ObjectId In CType(m_BlockTable(space).GetObject(OpenMode.ForRead), BlockTableRecord)
                    Yield id
                Next
            Next
        End Function
    End Class

    Public Class TransactionManager
        Public Function StartTransaction() As Transaction
            Return New Transaction
        End Function
    End Class

    ''' <summary>
    ''' The drawing is only read, so a transaction hands out objects and has nothing to commit.
    ''' </summary>
    Public Class Transaction
        Implements IDisposable

        Public Function GetObject(id As ObjectId, mode As OpenMode) As DBObject
            Return id.GetObject(mode)
        End Function

        Public Function GetObject(id As ObjectId, mode As OpenMode, openErased As Boolean) As DBObject
            Return id.GetObject(mode)
        End Function

        Public Sub Commit()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>
    ''' A drawn object. The class name is what GetRXClass reports and the DXF name what group code 0
    ''' of a selection filter compares.
    ''' </summary>
    Public Class Entity
        Inherits DBObject

        Friend ReadOnly DxfName As String
        Friend m_Owner As BlockTableRecord

        Public Property Visible As Boolean = True
        Public Property Color As Color = Color.FromColorIndex(256)
        Public Property Layer As String = "0"
        Public Property Linetype As String = "ByLayer"
        Public Property LineWeight As LineWeight = LineWeight.ByLayer

        Public Sub New(className As String, dxfName As String)
            MyBase.New(className)
            Me.DxfName = dxfName
        End Sub

        Public ReadOnly Property ColorIndex As Short
            Get
                Return Color.ColorIndex
            End Get
        End Property

        ''' <summary>
        ''' The layer of that name in the entity's drawing; Null before the entity is appended or
        ''' when no such layer exists.
        ''' </summary>
        Public ReadOnly Property LayerId As ObjectId
            Get
                If m_Database Is Nothing Then Return ObjectId.Null
                Return m_Database.FindLayer(Layer)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' An insert of a block definition. IsAssocArrayBlockRef gives the array kind: 0 none, 1
    ''' rectangular, 2 polar, 3 path.
    ''' </summary>
    Public Class BlockReference
        Inherits Entity

        Public ReadOnly BlockTableRecord As ObjectId
        Public Property DynamicBlockTableRecord As ObjectId
        Public Property IsAssocArrayBlockRef As Integer

        Public Sub New(blockTableRecord As ObjectId)
            MyBase.New("AcDbBlockReference", "INSERT")
            Me.BlockTableRecord = blockTableRecord
        End Sub

        ''' <summary>
        ''' The name of the definition this reference inserts; code 2 of a filter compares it.
        ''' </summary>
        Public ReadOnly Property Name As String
            Get
                Return CType(BlockTableRecord.GetObject(OpenMode.ForRead), BlockTableRecord).Name
            End Get
        End Property

        ''' <summary>
        ''' A dynamic block's reference names the dynamic definition in DynamicBlockTableRecord.
        ''' </summary>
        Public ReadOnly Property IsDynamicBlock As Boolean
            Get
                Return Not DynamicBlockTableRecord.IsNull
            End Get
        End Property
    End Class

    Public Class RasterImage
        Inherits Entity

        Public Property Name As String

        Public Sub New(name As String)
            MyBase.New("AcDbRasterImage", "IMAGE")
            Me.Name = name
        End Sub
    End Class

    Public Class Viewport
        Inherits Entity

        Public Property Number As Integer

        Public Sub New()
            MyBase.New("AcDbViewport", "VIEWPORT")
        End Sub
    End Class

    Public Class AttributeDefinition
        Inherits Entity

        Public Sub New()
            MyBase.New("AcDbAttributeDefinition", "ATTDEF")
        End Sub
    End Class

    Public Class TypedValue
        Public ReadOnly TypeCode As Integer
        Public ReadOnly Value As Object

        Public Sub New(typeCode As Integer, value As Object)
            Me.TypeCode = typeCode
            Me.Value = value
        End Sub
    End Class

    Public Class LayoutManager
        Public Shared ReadOnly Current As New LayoutManager

        ''' <summary>
        ''' Its handler in the plug-in takes LayoutEventArgs, which among that file's imports is the
        ''' Windows Forms type.
        ''' </summary>
        Public Event LayoutSwitched(sender As Object, e As System.Windows.Forms.LayoutEventArgs)
    End Class

    Public Class HostApplicationServices
        Public Shared ReadOnly Current As New HostApplicationServices

        ''' <summary>
        ''' The key under the current user where the stand-in host keeps its settings.
        ''' </summary>
        Public ReadOnly Property UserRegistryProductRootKey As String
            Get
                Return "Software\CadHostStandIn"
            End Get
        End Property
    End Class

End Namespace
