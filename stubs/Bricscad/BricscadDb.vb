' Stand-in for BricsCAD's automation types (host program, not available here): BricscadDb,
' the drawing-database objects. Entities are plain objects; nothing is drawn.

Namespace BricscadDb
    Public Enum AcActiveSpace
        acPaperSpace = 0
        acModelSpace = 1
    End Enum
    Public Enum AcRegenType
        acActiveViewport = 0
        acAllViewports = 1
    End Enum
    Public Enum AcBooleanType
        acUnion = 0
        acIntersection = 1
        acSubtraction = 2
    End Enum

    ''' <summary>Items by index or by name (case-insensitive); an unknown name throws.</summary>
    Public Class AcadNamedCollection(Of T)
        Public ReadOnly Items As New List(Of T)
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As T
            Get
                If TypeOf Index Is String Then Return Items.First(Function(x) String.Equals(CObj(x).Name, Index, StringComparison.OrdinalIgnoreCase))
                Return Items(CInt(Index))
            End Get
        End Property
    End Class

    Public Class AcadObject
        Friend Owner As System.Collections.IList
        Public Sub Delete()
            If Owner IsNot Nothing Then Owner.Remove(Me) : Owner = Nothing
        End Sub
    End Class

    Public Class AcadLayer
        Inherits AcadObject
        Public Property Name As String
        Public Property Lock As Boolean
        Public Property LayerOn As Boolean = True
        Public Property Freeze As Boolean
    End Class
    Public Class AcadLayers
        Inherits AcadNamedCollection(Of AcadLayer)
        Public Function Add(Name As String) As AcadLayer
            If Items.Exists(Function(x) String.Equals(x.Name, Name, StringComparison.OrdinalIgnoreCase)) Then Return Item(Name)
            Dim L As New AcadLayer With {.Name = Name, .Owner = Items}
            Items.Add(L)
            Return L
        End Function
    End Class

    Public Class AcadUCS
        Inherits AcadObject
        Public Property Name As String
        Public Property Origin As Object
        Public Property XVector As Object
        Public Property YVector As Object
    End Class
    Public Class AcadUCSs
        Inherits AcadNamedCollection(Of AcadUCS)
        ''' <summary>The axes are given as points; X/YVector are the directions from Origin to them.</summary>
        Public Function Add(Origin As Object, XAxisPoint As Object, YAxisPoint As Object, Name As String) As AcadUCS
            Dim U As New AcadUCS With {.Name = Name, .Origin = Origin, .Owner = Items,
                .XVector = New Double() {XAxisPoint(0) - Origin(0), XAxisPoint(1) - Origin(1), XAxisPoint(2) - Origin(2)},
                .YVector = New Double() {YAxisPoint(0) - Origin(0), YAxisPoint(1) - Origin(1), YAxisPoint(2) - Origin(2)}}
            Items.Add(U)
            Return U
        End Function
    End Class

    Public Class AcadEntity
        Inherits AcadObject
        Public Property ObjectName As String = "AcDbEntity"
        Public Property Layer As String = "0"
        Private XTypen, XWerte As Object
        Public Sub Update()
        End Sub
        ''' <summary>
        ''' Moves nothing in this stub, unlike BricsCAD, which displaces the entity by the vector
        ''' between the two points.
        ''' </summary>
        Public Sub Move(FromPoint As Object, ToPoint As Object)
        End Sub
        Public Function Copy() As AcadEntity
            Dim K = CType(MemberwiseClone(), AcadEntity)
            If Owner IsNot Nothing Then Owner.Add(K)
            Return K
        End Function
        ''' <summary>
        ''' Gives an empty array in this stub, unlike BricsCAD, which returns the entities the
        ''' object breaks into.
        ''' </summary>
        Public Function Explode() As AcadEntity()
            Return New AcadEntity() {}
        End Function
        Public Sub SetXData(XDataType As Object, XDataValue As Object)
            XTypen = XDataType : XWerte = XDataValue
        End Sub
        ''' <summary>
        ''' AppName is ignored here: the stub returns the last pair given to SetXData, while
        ''' BricsCAD returns only the extended data registered under that application name.
        ''' </summary>
        Public Sub GetXData(AppName As String, ByRef XDataType As Object, ByRef XDataValue As Object)
            XDataType = XTypen : XDataValue = XWerte
        End Sub
    End Class
    Public Class AcadRegion
        Inherits AcadEntity
        Public Sub New()
            ObjectName = "AcDbRegion"
        End Sub
    End Class
    Public Class Acad3DSolid
        Inherits AcadEntity
        Public Sub New()
            ObjectName = "AcDb3dSolid"
        End Sub
        ''' <summary>Like BricsCAD, the second solid is used up (deleted).</summary>
        Public Sub [Boolean](Operation As AcBooleanType, SolidObject As Acad3DSolid)
            ' Only the deletion is imitated, unlike BricsCAD, where the operation also changes
            ' this solid's geometry.
            SolidObject.Delete()
        End Sub
    End Class

    ''' <summary>A space (model or paper) as a list of entities.</summary>
    Public Class AcadBlock
        Private ReadOnly Items As New List(Of AcadEntity)
        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(Index As Object) As AcadEntity
            Get
                Return Items(CInt(Index))
            End Get
        End Property
        Private Function Neu(Of T As {AcadEntity, New})(Layer As String) As T
            Dim E As New T With {.Layer = Layer, .Owner = Items}
            Items.Add(E)
            Return E
        End Function
        ''' <summary>One region of the given boundary objects.</summary>
        Public Function AddRegion(ObjectList As Object) As AcadRegion()
            Return {Neu(Of AcadRegion)("0")}
        End Function
        Public Function AddExtrudedSolid(Profile As AcadRegion, Height As Double, TaperAngle As Double) As Acad3DSolid
            Return Neu(Of Acad3DSolid)(Profile.Layer)
        End Function
    End Class
    Public Class AcadModelSpace
        Inherits AcadBlock
    End Class
    Public Class AcadPaperSpace
        Inherits AcadBlock
    End Class
End Namespace
