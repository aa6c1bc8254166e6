''' <summary>
''' Converts the class name of a drawing entity into the label shown to the user, using a single
''' Select Case over exact names. A matched name is replaced by the result of FromZRX.LoadRes for
''' that entity's AppRes id, except for the two proxy classes, which get a fixed text. The module
''' keeps no state of its own, so calls need no order and each call changes only the string it is
''' handed. FromZRX.LoadRes is the only outside call, and it runs at most once per call, only when a
''' case other than the two proxy ones matches.
''' </summary>
Module objtype_change_Module
    ''' <summary>
    ''' Turns a drawing object class name into a display name. change_type is ByRef, so the caller's
    ''' variable is overwritten with the result as well as returned. A name with no case here comes
    ''' back unchanged, and Nothing matches no case and comes back as Nothing.
    ''' </summary>
    Public Function objtype_change(ByRef change_type As String) As String
        ' Each case matches a whole class name. Both AcDb and ZcDb prefixes occur, so a new entry
        ' must spell the name exactly as it arrives here.
        Select Case change_type
            ' Select Case takes the first case whose string equals the input and skips the rest,
            ' so a name listed twice would only ever reach its first case. Under Option Compare
            ' Binary, the Visual Basic default, the match is also case-sensitive, so "acdbface"
            ' falls through unchanged. For example, passing "AcDbFace" replaces the caller's
            ' string with whatever FromZRX.LoadRes returns for IDS_SMS_3D_Face.
            Case "AcDbFace"
                ' Each case hands FromZRX.LoadRes the AppRes id of its label and the English name
                ' used without the resource module.
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_3D_Face, "3D Face")
            Case "AcDb3dPolyline"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_3D_Polyline, "3D Polyline")
            Case "AcDb3dSolid"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_3D_Solid, "3D Solid")
            Case "AcDbAttributeDefinition"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Attribute, "Attribute")
            ' The two angular cases are separate whole names. "AcDb3PointAngularDimension" gets
            ' the 3 Point label, while "AcDb2LineAngularDimension" below gets the plain Angular
            ' Dimension label, not a 2 Line one.
            Case "AcDb3PointAngularDimension"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_3_Point_Angular_Dimension, "3 Point Angular Dimension")
            Case "AcDbAlignedDimension"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Aligned_Dimension, "Aligned Dimension")
            Case "AcDb2LineAngularDimension"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Angular_Dimension, "Angular Dimension")
            Case "AcDbArcDimension"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Arc_Length_Dimension, "Arc Length Dimension")
            Case "AcDbDiametricDimension"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Diametric_Dimension, "Diametric Dimension")
            Case "AcDbOrdinateDimension"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Ordinate_Dimension, "Ordinate Dimension")
            Case "AcDbRadialDimension"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Radial_Dimension, "Radial Dimension")
            ' Whole-string matching keeps this case apart from "AcDbRadialDimension" above, so the
            ' longer name gets the Jogged Dimension id instead of the Radial one.
            Case "AcDbRadialDimensionLarge"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Jogged_Dimension, "Jogged Dimension")
            Case "AcDbRotatedDimension"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Rotated_Dimension, "Rotated Dimension")
            Case "AcDbMLeader"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Multileader, "Multileader")
            Case "AcDbPolyFaceMesh"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Polyface_Mesh, "Polyface Mesh")
            ' "AcDb2dPolyline", "AcDbPolyline" below and "AcDb3dPolyline" above each have their
            ' own id, so the three polyline kinds show three different labels.
            Case "AcDb2dPolyline"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_2D_Polyline, "2D Polyline")
            Case "AcDbPolygonMesh"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Polygon_Mesh, "Polygon Mesh")
            Case "AcDbRasterImage"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Raster_Image, "Raster Image")
            ' Here and in the next three cases the label departs from the class name: GeoMap gives
            ' "GEOMAP Image", ViewBorder gives "Drawing View", DetailSymbol gives "Detail
            ' Boundary" and SectionSymbol gives "Section Line". The fallback for these cannot be
            ' built from the class name.
            Case "AcDbGeoMap"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_GeoMap_Image, "GEOMAP Image")
            Case "AcDbViewBorder"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_ViewBorder, "Drawing View")
            Case "AcDbDetailSymbol"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_DetailSymbol, "Detail Boundary")
            Case "AcDbSectionSymbol"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_SectionSymbol, "Section Line")
            Case "AcDbTrace"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Trace, "Trace")
            ' "AcDbSolid" and "AcDb3dSolid" are distinct names with distinct ids and labels.
            Case "AcDbSolid"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Solid, "Solid")
            ' The class name "AcDbFcf" shows as Tolerance, through IDS_SMS_Tolerance.
            Case "AcDbFcf"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Tolerance, "Tolerance")
            Case "AcDbViewport"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Viewport, "Viewport")
            Case "AcDbArc"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Arc, "Arc")
            Case "AcDbCircle"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Circle, "Circle")
            Case "AcDbEllipse"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Ellipse, "Ellipse")
            Case "AcDbHatch"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Hatch, "Hatch")
            Case "AcDbLeader"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Leader, "Leader")
            Case "AcDbPolyline"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Polyline, "Polyline")
            Case "AcDbLine"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Line, "Line")
            Case "AcDbMline"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Mline, "Mline")
            Case "AcDbMText"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_MText, "MText")
            Case "AcDbPoint"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Point, "Point")
            Case "AcDbRay"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Ray, "Ray")
            Case "AcDbRegion"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Region, "Region")
            Case "AcDbShape"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Shape, "Shape")
            Case "AcDbSpline"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Spline, "Spline")
            Case "AcDbTable"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Table, "Table")
            Case "AcDbText"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Text, "Text")
            Case "AcDbXline"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Xline, "Xline")
            Case "AcDbWipeout"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Wipeout, "Wipeout")
            ' The frame class shows under the short label OLE.
            Case "AcDbOle2Frame"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_OLE, "OLE")
            Case "AcDbBody"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Body, "Body")
            Case "AcDbArcAlignedText"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_ArcAlignedText, "ArcAlignedText")
            ' A ZcDb name sits among the AcDb ones. Case order does not affect the result as long
            ' as no name repeats.
            Case "ZcDbSmartVoice"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_SmartVoice, "SmartVoice")
            ' These two classes get the same literal text without going through FromZRX.LoadRes,
            ' so their display name never depends on that call.
            Case "ZcDbUndeadEntity"
                ' Both classes yield the same text, so a caller cannot tell from the result which
                ' of the two it was given.
                change_type = "ACAD_PROXY_ENTITY"
            Case "AcDbZombieEntity"
                change_type = "ACAD_PROXY_ENTITY"
            Case "AcDbPointCloudEx"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_PointCloudEx, "PointCloudEx")
            Case "AcDbSection"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_Section, "Section")
            ' The ZcDb block tag, grip and action entities take 1001 to 1026 in case order: tags
            ' 1001 to 1010, grips 1011 to 1018, actions 1019 to 1026.
            Case "ZcDbBlockAlignmentTagEntity"
                ' In this tag group and in the grip and action groups below, each fallback is the
                ' class name with its "ZcDb" prefix removed. Each resource id is that fallback in
                ' upper case after IDS_SMS_, as with BlockAlignmentTagEntity and
                ' IDS_SMS_BLOCKALIGNMENTTAGENTITY.
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKALIGNMENTTAGENTITY, "BlockAlignmentTagEntity")
            Case "ZcDbBlockBasepointTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKBASEPOINTTAGENTITY, "BlockBasepointTagEntity")
            Case "ZcDbBlockFlipTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKFLIPTAGENTITY, "BlockFlipTagEntity")
            Case "ZcDbBlockLinearTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKLINEARTAGENTITY, "BlockLinearTagEntity")
            Case "ZcDbBlockLookupTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKLOOKUPTAGENTITY, "BlockLookupTagEntity")
            Case "ZcDbBlockPointTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKPOINTTAGENTITY, "BlockPointTagEntity")
            Case "ZcDbBlockPolarTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKPOLARTAGENTITY, "BlockPolarTagEntity")
            Case "ZcDbBlockRotationTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKROTATIONTAGENTITY, "BlockRotationTagEntity")
            Case "ZcDbBlockVisibilityTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKVISIBILITYTAGENTITY, "BlockVisibilityTagEntity")
            Case "ZcDbBlockXYTagEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_BLOCKXYTAGENTITY, "BlockXYTagEntity")

            ' Grip entities begin with ZcDbTag rather than ZcDbBlock. Each therefore needs its own
            ' case, even where it shares a word such as Flip or Lookup with a tag entity.
            Case "ZcDbTagAlignmentGripEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGALIGNMENTGRIPENTITY, "TagAlignmentGripEntity")
            Case "ZcDbTagFlipGripEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGFLIPGRIPENTITY, "TagFlipGripEntity")
            Case "ZcDbTagLinearGripEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGLINEARGRIPENTITY, "TagLinearGripEntity")
            Case "ZcDbTagLookupGripEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGLOOKUPGRIPENTITY, "TagLookupGripEntity")
            Case "ZcDbTagPolarGripEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGPOLARGRIPENTITY, "TagPolarGripEntity")
            Case "ZcDbTagRotationGripEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGROTATIONGRIPENTITY, "TagRotationGripEntity")
            Case "ZcDbTagVisibilityGripEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGVISIBILITYGRIPENTITY, "TagVisibilityGripEntity")
            Case "ZcDbTagXYGripEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGXYGRIPENTITY, "TagXYGripEntity")

            ' Action entities follow the same naming and id pattern.
            ' "ZcDbTagPolarStretchActionEntity" and "ZcDbTagStretchActionEntity" are separate
            ' whole names with separate ids.
            Case "ZcDbTagArrayActionEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGARRAYACTIONENTITY, "TagArrayActionEntity")
            Case "ZcDbTagFlipActionEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGFLIPACTIONENTITY, "TagFlipActionEntity")
            Case "ZcDbTagLookupActionEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGLOOKUPACTIONENTITY, "TagLookupActionEntity")
            Case "ZcDbTagMoveActionEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGMOVEACTIONENTITY, "TagMoveActionEntity")
            Case "ZcDbTagPolarStretchActionEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGPOLARSTRETCHACTIONENTITY, "TagPolarStretchActionEntity")
            Case "ZcDbTagRotationActionEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGROTATIONACTIONENTITY, "TagRotationActionEntity")
            Case "ZcDbTagScaleActionEntity"
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGSCALEACTIONENTITY, "TagScaleActionEntity")
            Case "ZcDbTagStretchActionEntity"
                ' A new class needs its own Case and AppRes id here. Without one, its raw class
                ' name reaches the caller as the label.
                change_type = FromZRX.LoadRes(AppRes.IDS_SMS_TAGSTRETCHACTIONENTITY, "TagStretchActionEntity")
        End Select

        ' Returns the value now held in change_type, so the result and the caller's variable
        ' always agree.
        objtype_change = change_type
    End Function
End Module
