'''<summary>
'''Loads the details file named on the command line and prints each map with its auto-install
'''and script-install entries and the files it installs.
'''</summary>
Module Program

    Function Main(ByVal args As String()) As Integer
        If (args.Length <> 1) Then
            Console.Error.WriteLine("usage: PelvaNo.Example DETAILS.xml")
            Return 2
        End If
        Dim details As PelvaNoDetails = New PelvaNoDetails()
        details.ReadXml(args(0))
        For Each map As PelvaNoDetails.MapTableRow In details.MapTable
            Console.WriteLine(If(map.IsdescriptionNull, "", map.description))
            For Each auto As PelvaNoDetails.autoInstallRow In map.GetautoInstallRows
                Console.WriteLine("  autoInstall: {0} | {1} | {2}", auto.mappingName, auto.converterSpec, auto.implementType)
            Next
            For Each script As PelvaNoDetails.scriptInstallRow In map.GetscriptInstallRows
                Console.WriteLine("  scriptInstall: {0} | {1}", script.filename, script.mappingName)
            Next
            For Each files As PelvaNoDetails.FilesToInstallRow In map.GetFilesToInstallRows
                For Each file As PelvaNoDetails.FileToInstallRow In files.GetFileToInstallRows
                    Console.WriteLine("  file: {0}", file.filename)
                Next
            Next
        Next
        Return 0
    End Function
End Module
