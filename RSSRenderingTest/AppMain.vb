''' <summary>
''' Sets the business layer's connection string from the app settings, then runs Form1 as the main
''' window.
''' </summary>
Module AppMain

    Sub Main()
        MicroFour.StrataFrame.Business.BusinessLayer.DataSourceConnectionString = My.Settings.StrataFrameSampleConnectionString
        Application.Run(New Form1)
    End Sub

End Module
