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
            Case "AcDbFace"
                ' Each case hands FromZRX.LoadRes a number and an English name. The numbers do not
                ' follow the case order (Trace uses 217, Solid 198), so check the whole list
                ' before choosing one for a new type.
                change_type = FromZRX.LoadRes(180, "3D Face")
            Case "AcDb3dPolyline"
                change_type = FromZRX.LoadRes(181, "3D Polyline")
            Case "AcDb3dSolid"
                change_type = FromZRX.LoadRes(182, "3D Solid")
            Case "AcDbAttributeDefinition"
                change_type = FromZRX.LoadRes(183, "Attribute")
            Case "AcDb3PointAngularDimension"
                change_type = FromZRX.LoadRes(184, "3 Point Angular Dimension")
            Case "AcDbAlignedDimension"
                change_type = FromZRX.LoadRes(185, "Aligned Dimension")
            Case "AcDb2LineAngularDimension"
                change_type = FromZRX.LoadRes(186, "Angular Dimension")
            Case "AcDbArcDimension"
                change_type = FromZRX.LoadRes(187, "Arc Length Dimension")
            Case "AcDbDiametricDimension"
                change_type = FromZRX.LoadRes(188, "Diametric Dimension")
            Case "AcDbOrdinateDimension"
                change_type = FromZRX.LoadRes(189, "Ordinate Dimension")
            Case "AcDbRadialDimension"
                change_type = FromZRX.LoadRes(190, "Radial Dimension")
            Case "AcDbRadialDimensionLarge"
                change_type = FromZRX.LoadRes(191, "Jogged Dimension")
            Case "AcDbRotatedDimension"
                change_type = FromZRX.LoadRes(192, "Rotated Dimension")
            Case "AcDbMLeader"
                change_type = FromZRX.LoadRes(193, "Multileader")
            Case "AcDbPolyFaceMesh"
                change_type = FromZRX.LoadRes(194, "Polyface Mesh")
            Case "AcDb2dPolyline"
                change_type = FromZRX.LoadRes(195, "2D Polyline")
            Case "AcDbPolygonMesh"
                change_type = FromZRX.LoadRes(196, "Polygon Mesh")
            Case "AcDbRasterImage"
                change_type = FromZRX.LoadRes(197, "Raster Image")
            Case "AcDbGeoMap"
                change_type = FromZRX.LoadRes(229, "GEOMAP Image")
            Case "AcDbViewBorder"
                change_type = FromZRX.LoadRes(248, "Drawing View")
            Case "AcDbDetailSymbol"
                change_type = FromZRX.LoadRes(249, "Detail Boundary")
            Case "AcDbSectionSymbol"
                change_type = FromZRX.LoadRes(250, "Section Line")
            Case "AcDbTrace"
                change_type = FromZRX.LoadRes(217, "Trace")
            Case "AcDbSolid"
                change_type = FromZRX.LoadRes(198, "Solid")
            Case "AcDbFcf"
                change_type = FromZRX.LoadRes(199, "Tolerance")
            Case "AcDbViewport"
                change_type = FromZRX.LoadRes(200, "Viewport")
            Case "AcDbArc"
                change_type = FromZRX.LoadRes(201, "Arc")
            Case "AcDbCircle"
                change_type = FromZRX.LoadRes(202, "Circle")
            Case "AcDbEllipse"
                change_type = FromZRX.LoadRes(203, "Ellipse")
            Case "AcDbHatch"
                change_type = FromZRX.LoadRes(204, "Hatch")
            Case "AcDbLeader"
                change_type = FromZRX.LoadRes(205, "Leader")
            Case "AcDbPolyline"
                change_type = FromZRX.LoadRes(206, "Polyline")
            Case "AcDbLine"
                change_type = FromZRX.LoadRes(207, "Line")
            Case "AcDbMline"
                change_type = FromZRX.LoadRes(208, "Mline")
            Case "AcDbMText"
                change_type = FromZRX.LoadRes(209, "MText")
            Case "AcDbPoint"
                change_type = FromZRX.LoadRes(210, "Point")
            Case "AcDbRay"
                change_type = FromZRX.LoadRes(211, "Ray")
            Case "AcDbRegion"
                change_type = FromZRX.LoadRes(212, "Region")
            Case "AcDbShape"
                change_type = FromZRX.LoadRes(213, "Shape")
            Case "AcDbSpline"
                change_type = FromZRX.LoadRes(214, "Spline")
            Case "AcDbTable"
                change_type = FromZRX.LoadRes(215, "Table")
            Case "AcDbText"
                change_type = FromZRX.LoadRes(216, "Text")
            Case "AcDbXline"
                change_type = FromZRX.LoadRes(218, "Xline")
            Case "AcDbWipeout"
                change_type = FromZRX.LoadRes(219, "Wipeout")
            Case "AcDbOle2Frame"
                change_type = FromZRX.LoadRes(232, "OLE")
            Case "AcDbBody"
                change_type = FromZRX.LoadRes(233, "Body")
            Case "AcDbArcAlignedText"
                change_type = FromZRX.LoadRes(234, "ArcAlignedText")
            Case "ZcDbSmartVoice"
                change_type = FromZRX.LoadRes(235, "SmartVoice")
            ' These two classes get the same literal text without going through FromZRX.LoadRes,
            ' so their display name never depends on that call.
            Case "ZcDbUndeadEntity"
                change_type = "ACAD_PROXY_ENTITY"
            Case "AcDbZombieEntity"
                change_type = "ACAD_PROXY_ENTITY"
            Case "AcDbPointCloudEx"
                change_type = FromZRX.LoadRes(246, "PointCloudEx")
            Case "AcDbSection"
                change_type = FromZRX.LoadRes(247, "Section")
            ' The ZcDb block tag, grip and action entities take 1001 to 1026 in case order: tags
            ' 1001 to 1010, grips 1011 to 1018, actions 1019 to 1026.
            Case "ZcDbBlockAlignmentTagEntity"
                change_type = FromZRX.LoadRes(1001, "BlockAlignmentTagEntity")
            Case "ZcDbBlockBasepointTagEntity"
                change_type = FromZRX.LoadRes(1002, "BlockBasepointTagEntity")
            Case "ZcDbBlockFlipTagEntity"
                change_type = FromZRX.LoadRes(1003, "BlockFlipTagEntity")
            Case "ZcDbBlockLinearTagEntity"
                change_type = FromZRX.LoadRes(1004, "BlockLinearTagEntity")
            Case "ZcDbBlockLookupTagEntity"
                change_type = FromZRX.LoadRes(1005, "BlockLookupTagEntity")
            Case "ZcDbBlockPointTagEntity"
                change_type = FromZRX.LoadRes(1006, "BlockPointTagEntity")
            Case "ZcDbBlockPolarTagEntity"
                change_type = FromZRX.LoadRes(1007, "BlockPolarTagEntity")
            Case "ZcDbBlockRotationTagEntity"
                change_type = FromZRX.LoadRes(1008, "BlockRotationTagEntity")
            Case "ZcDbBlockVisibilityTagEntity"
                change_type = FromZRX.LoadRes(1009, "BlockVisibilityTagEntity")
            Case "ZcDbBlockXYTagEntity"
                change_type = FromZRX.LoadRes(1010, "BlockXYTagEntity")

            Case "ZcDbTagAlignmentGripEntity"
                change_type = FromZRX.LoadRes(1011, "TagAlignmentGripEntity")
            Case "ZcDbTagFlipGripEntity"
                change_type = FromZRX.LoadRes(1012, "TagFlipGripEntity")
            Case "ZcDbTagLinearGripEntity"
                change_type = FromZRX.LoadRes(1013, "TagLinearGripEntity")
            Case "ZcDbTagLookupGripEntity"
                change_type = FromZRX.LoadRes(1014, "TagLookupGripEntity")
            Case "ZcDbTagPolarGripEntity"
                change_type = FromZRX.LoadRes(1015, "TagPolarGripEntity")
            Case "ZcDbTagRotationGripEntity"
                change_type = FromZRX.LoadRes(1016, "TagRotationGripEntity")
            Case "ZcDbTagVisibilityGripEntity"
                change_type = FromZRX.LoadRes(1017, "TagVisibilityGripEntity")
            Case "ZcDbTagXYGripEntity"
                change_type = FromZRX.LoadRes(1018, "TagXYGripEntity")

            Case "ZcDbTagArrayActionEntity"
                change_type = FromZRX.LoadRes(1019, "TagArrayActionEntity")
            Case "ZcDbTagFlipActionEntity"
                change_type = FromZRX.LoadRes(1020, "TagFlipActionEntity")
            Case "ZcDbTagLookupActionEntity"
                change_type = FromZRX.LoadRes(1021, "TagLookupActionEntity")
            Case "ZcDbTagMoveActionEntity"
                change_type = FromZRX.LoadRes(1022, "TagMoveActionEntity")
            Case "ZcDbTagPolarStretchActionEntity"
                change_type = FromZRX.LoadRes(1023, "TagPolarStretchActionEntity")
            Case "ZcDbTagRotationActionEntity"
                change_type = FromZRX.LoadRes(1024, "TagRotationActionEntity")
            Case "ZcDbTagScaleActionEntity"
                change_type = FromZRX.LoadRes(1025, "TagScaleActionEntity")
            Case "ZcDbTagStretchActionEntity"
                change_type = FromZRX.LoadRes(1026, "TagStretchActionEntity")
        End Select

        ' Returns the value now held in change_type, so the result and the caller's variable
        ' always agree.
        objtype_change = change_type
    End Function
End Module
