Namespace My
    Partial Friend Module MyProject
        ''' <summary>
        ''' Other names under which the forms reach the default instances of the main window and
        ''' of the dialogs that LiqDrop opens.
        ''' </summary>
        Partial Friend Class MyForms
            ''' <summary>
            ''' MainForm hands back whatever _Root gives inside MyForms, so both names reach one
            ''' window; PumpNPSH uses it as its MDI parent and for the print and Excel file dialogs.
            ''' </summary>
            Public ReadOnly Property MainForm As _Root
                Get
                    Return _Root
                End Get
            End Property

            ''' <summary>
            ''' Each property below forwards in the same way and creates nothing itself, so a caller
            ''' gets exactly the object that the matching underscore member returns.
            ''' </summary>
            Public ReadOnly Property LegendsForm As _TitleBlockManager
                Get
                    Return _TitleBlockManager
                End Get
            End Property

            Public ReadOnly Property ViscosityForm As _NuToMu
                Get
                    Return _NuToMu
                End Get
            End Property

            Public ReadOnly Property PipeRoughnessForm As _Mat_Piping
                Get
                    Return _Mat_Piping
                End Get
            End Property

            Public ReadOnly Property DiaCalcsForm As _PipingClass
                Get
                    Return _PipingClass
                End Get
            End Property

            ''' <summary>
            ''' LiqDropKval has no Form suffix but follows the same forwarding rule.
            ''' </summary>
            Public ReadOnly Property LiqDropKval As _Fittings_k
                Get
                    Return _Fittings_k
                End Get
            End Property
        End Class
    End Module
End Namespace
