Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Startup is raised before the main form is created, so the separator change comes before
        ''' any form code runs.
        ''' </summary>
        Private Sub MyApplication_Startup(sender As Object, e As ApplicationServices.StartupEventArgs) Handles Me.Startup
            Helper.Set_App_Decimal_Separator_To_DOT()
        End Sub

    End Class

End Namespace
