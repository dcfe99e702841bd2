' Stand-in for Microsoft.VisualBasic's ChDrive, which Mono's runtime refuses for every path here
' ("Argument 'Drive' is not a valid value"). A file system without drive letters has no drive to
' change to, so it does nothing; the ChDir that follows each call sets the folder. It is compiled
' into TORVANIX, where it comes before the imported Microsoft.VisualBasic.FileSystem.ChDrive.
Friend Module ChDriveStandIn
    Friend Sub ChDrive(ByVal Drive As String)
    End Sub
End Module
