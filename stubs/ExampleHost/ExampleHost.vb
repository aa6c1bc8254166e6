' Plays the CAD host, which is not rebuilt, for a short run: it puts together one small drawing in
' the host API stand-in, runs the plug-in's SmartSel command as the host does when a user types
' SMARTSEL, and shows a plain main window until it is closed.
Imports System.Runtime.CompilerServices
Imports ZwSoft.ZwCAD.ApplicationServices
Imports ZwSoft.ZwCAD.Colors
Imports ZwSoft.ZwCAD.DatabaseServices

Module ExampleHost

    Sub Main()
        Core.Application.DocumentManager.MdiActiveDocument = New Document(MakeDrawing())
        Console.WriteLine("Command: SMARTSEL")
        RunSmartSel()

        Dim mainWindow As New System.Windows.Forms.Form With {.Text = "Host"}
        ' Closing the main window quits the host, and the plug-in saves the palette's place.
        AddHandler mainWindow.FormClosing, Sub(sender, e) Core.Application.Quit()
        System.Windows.Forms.Application.Run(mainWindow)
    End Sub

    ''' <summary>
    ''' Model space with a line, a circle on a layer that is off, a block reference, an external
    ''' reference and a raster image, so that every list of the palette gets entries.
    ''' </summary>
    Private Function MakeDrawing() As Database
        Dim db As New Database
        db.AddLayer(New LayerTableRecord("Walls"))
        db.AddLayer(New LayerTableRecord("Hidden") With {.IsOff = True})

        Dim blocks As BlockTable = CType(db.BlockTableId.GetObject(OpenMode.ForRead), BlockTable)
        Dim modelSpace As BlockTableRecord = CType(blocks(BlockTableRecord.ModelSpace).GetObject(OpenMode.ForRead), BlockTableRecord)
        Dim door As ObjectId = blocks.Add(New BlockTableRecord("Door"))
        Dim site As ObjectId = blocks.Add(New BlockTableRecord("Site") With {.IsFromExternalReference = True})

        modelSpace.AppendEntity(New Entity("AcDbLine", "LINE") With {
            .Layer = "Walls", .Color = Color.FromColorIndex(1), .Linetype = "Continuous", .LineWeight = LineWeight.Weight050})
        modelSpace.AppendEntity(New Entity("AcDbCircle", "CIRCLE") With {
            .Layer = "Hidden", .Color = Color.FromRgb(255, 128, 0), .Linetype = "Dashed", .LineWeight = LineWeight.Weight025})
        modelSpace.AppendEntity(New BlockReference(door) With {.Layer = "Walls"})
        modelSpace.AppendEntity(New BlockReference(site))
        modelSpace.AppendEntity(New RasterImage("Photo"))
        Return db
    End Function

    ''' <summary>
    ''' What the host runs for SMARTSEL. A method of its own, so that the plug-in's types are loaded
    ''' only when the command runs.
    ''' </summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Private Sub RunSmartSel()
        Dim command As New PowerSelection.PowerSelection
        command.SmartSel()
    End Sub

End Module
