''' <summary>
''' Ids of the string resources for the interface text. Every member is a constant read through the
''' class name.
''' </summary>
Public Class AppRes
    ''' <summary>
    ''' Ids run from &amp;H8E (142) here. &amp;H90 and &amp;H91 are not assigned in this class, so
    ''' the next id, &amp;H92, follows Cancel with a gap of two. Because these are Const values,
    ''' each caller gets the number built in when it compiles. Changing a value therefore needs
    ''' every referencing project rebuilt, and the new value must still match its entry in the
    ''' string resources.
    ''' </summary>
    Public Const IDS_OK As UInteger = &H8E
    Public Const IDS_Cancel As UInteger = &H8F
    ''' <summary>
    ''' &amp;H92 to &amp;H99 (146 to 153) is an unbroken run of eight field labels, one id per
    ''' label.
    ''' </summary>
    Public Const IDS_SMS_Object_Type As UInteger = &H92
    Public Const IDS_SMS_Color As UInteger = &H93
    Public Const IDS_SMS_Layer As UInteger = &H94
    Public Const IDS_SMS_Line_Type As UInteger = &H95
    Public Const IDS_SMS_LineWeight As UInteger = &H96
    Public Const IDS_SMS_Block_Name As UInteger = &H97
    Public Const IDS_SMS_Image_Name As UInteger = &H98
    Public Const IDS_SMS_Xref_Name As UInteger = &H99
    ''' <summary>
    ''' IDS_SMS_found_0 (&amp;H9A) and IDS_SMS_found (&amp;H9C) are separate ids with
    ''' IDS_SMS_Object_selected between them, so each names a different resource entry.
    ''' </summary>
    Public Const IDS_SMS_found_0 As UInteger = &H9A
    Public Const IDS_SMS_Object_selected As UInteger = &H9B
    Public Const IDS_SMS_found As UInteger = &H9C
    Public Const IDS_SMS_Select_all_filters As UInteger = &H9D
    Public Const IDS_SMS_Clear_all_filters As UInteger = &H9E
    Public Const IDS_SMS_Reload_filters As UInteger = &H9F
    Public Const IDS_SMS_Select_similar_object As UInteger = &HA0
    Public Const IDS_SMS_Similar_objects_settings As UInteger = &HA1
    Public Const IDS_SMS_Help As UInteger = &HA2
    Public Const IDS_SMS_Select_Similar_Settings As UInteger = &HA3
    Public Const IDS_SMS_Select_All As UInteger = &HA4
    Public Const IDS_SMS_Clear_All As UInteger = &HA5
    ''' <summary>
    ''' VB identifiers ignore case, so IDS_SMS_LInetype (&amp;HA6) differs from IDS_SMS_Line_Type
    ''' (&amp;H95) only by the underscore. A new constant whose name differs from an existing one
    ''' only in letter case would not compile.
    ''' </summary>
    Public Const IDS_SMS_LInetype As UInteger = &HA6
    Public Const IDS_SMS_LineType_scale As UInteger = &HA7
    Public Const IDS_SMS_Plot_style As UInteger = &HA8
    Public Const IDS_SMS_Object_Style As UInteger = &HA9
    Public Const IDS_SMS_Name As UInteger = &HAA
    Public Const IDS_SMS_List_of_Options As UInteger = &HAB
    Public Const IDS_SMS_Smart_Selection As UInteger = &HAC
    ''' <summary>
    ''' Written in decimal while its neighbours are hex: 175 is &amp;HAF. &amp;HAD and &amp;HAE are
    ''' left unassigned before it, and &amp;HB0 after it.
    ''' </summary>
    Public Const IDS_SMS_CMDNAME As UInteger = 175

    ''' <summary>
    ''' Starts one unbroken run from &amp;HB1 (177) to &amp;HE5 (229), 53 ids with no gaps, covering
    ''' the entity names, the seven colour names, mm and Default. An id inserted inside this run
    ''' would collide with an existing one.
    ''' </summary>
    Public Const IDS_SMS_External_Reference As UInteger = &HB1
    Public Const IDS_SMS_Block_Reference As UInteger = &HB2
    Public Const IDS_SMS_MInsert_Block As UInteger = &HB3
    Public Const IDS_SMS_3D_Face As UInteger = &HB4
    Public Const IDS_SMS_3D_Polyline As UInteger = &HB5
    Public Const IDS_SMS_3D_Solid As UInteger = &HB6
    Public Const IDS_SMS_Attribute As UInteger = &HB7
    Public Const IDS_SMS_3_Point_Angular_Dimension As UInteger = &HB8
    Public Const IDS_SMS_Aligned_Dimension As UInteger = &HB9
    Public Const IDS_SMS_Angular_Dimension As UInteger = &HBA
    Public Const IDS_SMS_Arc_Length_Dimension As UInteger = &HBB
    Public Const IDS_SMS_Diametric_Dimension As UInteger = &HBC
    Public Const IDS_SMS_Ordinate_Dimension As UInteger = &HBD
    Public Const IDS_SMS_Radial_Dimension As UInteger = &HBE
    Public Const IDS_SMS_Jogged_Dimension As UInteger = &HBF
    Public Const IDS_SMS_Rotated_Dimension As UInteger = &HC0
    Public Const IDS_SMS_Multileader As UInteger = &HC1
    Public Const IDS_SMS_Polyface_Mesh As UInteger = &HC2
    Public Const IDS_SMS_2D_Polyline As UInteger = &HC3
    Public Const IDS_SMS_Polygon_Mesh As UInteger = &HC4
    Public Const IDS_SMS_Raster_Image As UInteger = &HC5
    Public Const IDS_SMS_Solid As UInteger = &HC6
    Public Const IDS_SMS_Tolerance As UInteger = &HC7
    Public Const IDS_SMS_Viewport As UInteger = &HC8
    Public Const IDS_SMS_Arc As UInteger = &HC9
    Public Const IDS_SMS_Circle As UInteger = &HCA
    Public Const IDS_SMS_Ellipse As UInteger = &HCB
    Public Const IDS_SMS_Hatch As UInteger = &HCC
    Public Const IDS_SMS_Leader As UInteger = &HCD
    Public Const IDS_SMS_Polyline As UInteger = &HCE
    Public Const IDS_SMS_Line As UInteger = &HCF
    Public Const IDS_SMS_Mline As UInteger = &HD0
    Public Const IDS_SMS_MText As UInteger = &HD1
    Public Const IDS_SMS_Point As UInteger = &HD2
    Public Const IDS_SMS_Ray As UInteger = &HD3
    Public Const IDS_SMS_Region As UInteger = &HD4
    Public Const IDS_SMS_Shape As UInteger = &HD5
    Public Const IDS_SMS_Spline As UInteger = &HD6
    Public Const IDS_SMS_Table As UInteger = &HD7
    Public Const IDS_SMS_Text As UInteger = &HD8
    Public Const IDS_SMS_Trace As UInteger = &HD9
    Public Const IDS_SMS_Xline As UInteger = &HDA
    Public Const IDS_SMS_Wipeout As UInteger = &HDB
    Public Const IDS_SMS_White As UInteger = &HDC
    Public Const IDS_SMS_Red As UInteger = &HDD
    Public Const IDS_SMS_Yellow As UInteger = &HDE
    Public Const IDS_SMS_Green As UInteger = &HDF
    Public Const IDS_SMS_Cyan As UInteger = &HE0
    Public Const IDS_SMS_Blue As UInteger = &HE1
    Public Const IDS_SMS_Magenta As UInteger = &HE2
    Public Const IDS_SMS_mm As UInteger = &HE3
    Public Const IDS_SMS_Default As UInteger = &HE4
    Public Const IDS_SMS_GeoMap_Image As UInteger = &HE5
    ''' <summary>
    ''' &amp;HE6 and &amp;HE7 are skipped, so this group of four runs from &amp;HE8 to &amp;HEB (232
    ''' to 235).
    ''' </summary>
    Public Const IDS_SMS_OLE As UInteger = &HE8
    Public Const IDS_SMS_Body As UInteger = &HE9
    Public Const IDS_SMS_ArcAlignedText As UInteger = &HEA
    Public Const IDS_SMS_SmartVoice As UInteger = &HEB

    ''' <summary>
    ''' &amp;HEC to &amp;HF1 are skipped. This group runs without gaps from &amp;HF2 to &amp;HFA
    ''' (242 to 250), nine ids.
    ''' </summary>
    Public Const IDS_SMS_SELEDITEM As UInteger = &HF2
    Public Const IDS_SMS_Associ_Rect As UInteger = &HF3
    Public Const IDS_SMS_Associ_Path As UInteger = &HF4
    Public Const IDS_SMS_Associ_Polar As UInteger = &HF5
    Public Const IDS_SMS_PointCloudEx As UInteger = &HF6
    Public Const IDS_SMS_Section As UInteger = &HF7
    Public Const IDS_SMS_ViewBorder As UInteger = &HF8
    Public Const IDS_SMS_DetailSymbol As UInteger = &HF9
    Public Const IDS_SMS_SectionSymbol As UInteger = &HFA

    ''' <summary>
    ''' The ids jump to &amp;H3E9 (1001), well past every earlier value, and run without gaps to
    ''' &amp;H402 (1026), 26 ids in all. Every value in the class is distinct, which a new constant
    ''' must keep.
    ''' </summary>
    Public Const IDS_SMS_BLOCKALIGNMENTTAGENTITY As UInteger = &H3E9
    Public Const IDS_SMS_BLOCKBASEPOINTTAGENTITY As UInteger = &H3EA
    Public Const IDS_SMS_BLOCKFLIPTAGENTITY As UInteger = &H3EB
    Public Const IDS_SMS_BLOCKLINEARTAGENTITY As UInteger = &H3EC
    Public Const IDS_SMS_BLOCKLOOKUPTAGENTITY As UInteger = &H3ED
    Public Const IDS_SMS_BLOCKPOINTTAGENTITY As UInteger = &H3EE
    Public Const IDS_SMS_BLOCKPOLARTAGENTITY As UInteger = &H3EF
    Public Const IDS_SMS_BLOCKROTATIONTAGENTITY As UInteger = &H3F0
    Public Const IDS_SMS_BLOCKVISIBILITYTAGENTITY As UInteger = &H3F1
    Public Const IDS_SMS_BLOCKXYTAGENTITY As UInteger = &H3F2
    Public Const IDS_SMS_TAGALIGNMENTGRIPENTITY As UInteger = &H3F3
    Public Const IDS_SMS_TAGFLIPGRIPENTITY As UInteger = &H3F4
    Public Const IDS_SMS_TAGLINEARGRIPENTITY As UInteger = &H3F5
    Public Const IDS_SMS_TAGLOOKUPGRIPENTITY As UInteger = &H3F6
    Public Const IDS_SMS_TAGPOLARGRIPENTITY As UInteger = &H3F7
    Public Const IDS_SMS_TAGROTATIONGRIPENTITY As UInteger = &H3F8
    Public Const IDS_SMS_TAGVISIBILITYGRIPENTITY As UInteger = &H3F9
    Public Const IDS_SMS_TAGXYGRIPENTITY As UInteger = &H3FA
    Public Const IDS_SMS_TAGARRAYACTIONENTITY As UInteger = &H3FB
    Public Const IDS_SMS_TAGFLIPACTIONENTITY As UInteger = &H3FC
    Public Const IDS_SMS_TAGLOOKUPACTIONENTITY As UInteger = &H3FD
    Public Const IDS_SMS_TAGMOVEACTIONENTITY As UInteger = &H3FE
    Public Const IDS_SMS_TAGPOLARSTRETCHACTIONENTITY As UInteger = &H3FF
    Public Const IDS_SMS_TAGROTATIONACTIONENTITY As UInteger = &H400
    Public Const IDS_SMS_TAGSCALEACTIONENTITY As UInteger = &H401
    Public Const IDS_SMS_TAGSTRETCHACTIONENTITY As UInteger = &H402

End Class
