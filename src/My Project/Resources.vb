Namespace My.Resources
    Friend Module Resources
        ''' <summary>
        ''' Loaded once from the resource named by the plug-in type's namespace.
        ''' </summary>
        Friend ReadOnly Property Logo_Plugin_Report As New Drawing.Icon(GetType(MarineWeightSchedulePlugIn), "Logo_Plugin_Report.ico")
    End Module
End Namespace
