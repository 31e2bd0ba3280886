Namespace My.Resources

    'Strongly typed access to the resources of My Project\Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("Foto_Editor.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property aktualisieren() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("aktualisieren"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_refresh() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_refresh"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property arrow_undo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("arrow_undo"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property book_go() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("book_go"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property brighten_darken() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("brighten_darken"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property chart_bar() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("chart_bar"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property copy() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("copy"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property cross() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("cross"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property folder() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("folder"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grad_eckig() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grad_eckig"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grad_eckig1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grad_eckig1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grad_rund() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grad_rund"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property grad_rund1() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("grad_rund1"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property helligkeit() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("helligkeit"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property help_icon() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("help_icon"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property ico_alpha_Search_16x16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ico_alpha_Search_16x16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property image() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("image"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property images() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("images"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property import() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("import"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property kontrast() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("kontrast"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property koordinaten_XY() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("koordinaten_XY"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property lineal_pic() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("lineal_pic"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property linie_pic() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("linie_pic"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property page_go() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("page_go"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property paste() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("paste"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property project_support() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("project_support"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property rotate() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("rotate"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_cursor_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_cursor_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_bucket_fill_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_bucket_fill_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_color_picker_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_color_picker_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_crop_22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_crop_22"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_paintbrush_22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_paintbrush_22"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_pencil_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_pencil_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_rect_select_22() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_rect_select_22"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property stock_tool_text_16() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("stock_tool_text_16"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property valvaza_blue() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("valvaza_blue"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property zoom_in() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("zoom_in"), Global.System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property pinsel_normal() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("pinsel_normal"), Global.System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property hilfeeinfuehrung() As String
            Get
                Return ResourceManager.GetString("hilfeeinfuehrung")
            End Get
        End Property

        Friend ReadOnly Property hilfeneuesbild() As String
            Get
                Return ResourceManager.GetString("hilfeneuesbild")
            End Get
        End Property

        Friend ReadOnly Property hilfeoeffnen() As String
            Get
                Return ResourceManager.GetString("hilfeoeffnen")
            End Get
        End Property

    End Module
End Namespace
