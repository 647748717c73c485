Namespace PC_Control

    ''' <summary>
    ''' The typed DataSet of pccontrol.mdb: a DataTable for each table and saved query that the
    ''' TableAdapters fill, and for each member that the forms bind by name, with the columns that the
    ''' adapters' mappings and the bindings use. A Fill adds any other column the query returns. Left
    ''' out: columns bound only to a picture's Image (Arquivo) or under other names than the agenda's
    ''' own, since under Mono a binding to a missing member is ignored, while a null pushed into a
    ''' non-text property throws.
    ''' </summary>
    Partial Public Class pccontrolDataSet
        Inherits Global.System.Data.DataSet

        ''' <summary>
        ''' Adds each table once, under the name given to its base constructor. The properties below
        ''' look tables up by that name, so a table's name and the key its property uses must stay
        ''' the same. DataTableCollection rejects a second table with the same name.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            Me.DataSetName = "pccontrolDataSet"
            Me.Tables.Add(New agendaDataTable())
            Me.Tables.Add(New conagendaDataTable())
            Me.Tables.Add(New concamaraDataTable())
            Me.Tables.Add(New concamdataDataTable())
            Me.Tables.Add(New concampesqDataTable())
            Me.Tables.Add(New condelete30DataTable())
            Me.Tables.Add(New condelete60DataTable())
            Me.Tables.Add(New condelete90DataTable())
            Me.Tables.Add(New conimagensDataTable())
            Me.Tables.Add(New conimgdataDataTable())
            Me.Tables.Add(New conpesquisaDataTable())
            Me.Tables.Add(New contelaDataTable())
            Me.Tables.Add(New conteladataDataTable())
            Me.Tables.Add(New contelapesqDataTable())
            Me.Tables.Add(New datadelDataTable())
            Me.Tables.Add(New imagensDataTable())
            Me.Tables.Add(New passwDataTable())
            Me.Tables.Add(New pesquisaDataTable())
            Me.Tables.Add(New regaDataTable())
            Me.Tables.Add(New tempoDataTable())
            Me.Tables.Add(New CamerasDataTable())
            Me.Tables.Add(New EnderecosDataTable())
            Me.Tables.Add(New telaDataTable())
            Me.Tables.Add(New devicesinfoDataTable())
            Me.Tables.Add(New configuraDataTable())
        End Sub

        ''' <summary>
        ''' Only agenda, conagenda, datadel, pesquisa and tempo get a typed property here. The other
        ''' tables are reached through Tables by name.
        ''' </summary>
        Public ReadOnly Property agenda() As agendaDataTable
            Get
                Return CType(Me.Tables("agenda"), agendaDataTable)
            End Get
        End Property

        Public ReadOnly Property conagenda() As conagendaDataTable
            Get
                Return CType(Me.Tables("conagenda"), conagendaDataTable)
            End Get
        End Property

        Public ReadOnly Property datadel() As datadelDataTable
            Get
                Return CType(Me.Tables("datadel"), datadelDataTable)
            End Get
        End Property

        ''' <summary>
        ''' The table that frmarquivo's ApplySearchFilter fills and filters, and that Apaga deletes
        ''' from and saves.
        ''' </summary>
        Public ReadOnly Property pesquisa() As pesquisaDataTable
            Get
                Return CType(Me.Tables("pesquisa"), pesquisaDataTable)
            End Get
        End Property

        Public ReadOnly Property tempo() As tempoDataTable
            Get
                Return CType(Me.Tables("tempo"), tempoDataTable)
            End Get
        End Property

        Public Class agendaDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("agenda")
                ' id is the database's autonumber: a new row takes a temporary negative one.
                With Me.Columns.Add("id", GetType(Integer))
                    .AutoIncrement = True
                    .AutoIncrementSeed = -1
                    .AutoIncrementStep = -1
                End With
                Me.Columns.Add("tarefa", GetType(String))
                Me.Columns.Add("hora", GetType(String))
                Me.Columns.Add("minuto", GetType(String))
                ' Here data is a Date, while conagenda's data column is a String.
                Me.Columns.Add("data", GetType(Date))
                Me.Columns.Add("anexo", GetType(String))
            End Sub
        End Class

        ' conagendaTableAdapter's mapping, then data (Formum.Designer); the Fill adds the view's columns
        Public Class conagendaDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("conagenda")
                ' All seven columns are String. The names differ from agenda's, so this table's
                ' schema does not follow that of the agenda table.
                Me.Columns.Add("Fecha", GetType(String))
                Me.Columns.Add("HoraEntrada", GetType(String))
                Me.Columns.Add("Turno", GetType(String))
                Me.Columns.Add("Nombre", GetType(String))
                Me.Columns.Add("Entrada", GetType(String))
                Me.Columns.Add("Cumpleaños", GetType(String))
                Me.Columns.Add("data", GetType(String))
            End Sub
        End Class

        Public Class concamaraDataTable
            Inherits Global.System.Data.DataTable

            ''' <summary>
            ''' Has the same seven column names as conimagens but in a different order. Bindings and
            ''' mappings find columns by name, so the order has no effect.
            ''' </summary>
            Public Sub New()
                MyBase.New("concamara")
                Me.Columns.Add("conid", GetType(String))
                Me.Columns.Add("conpasta", GetType(String))
                Me.Columns.Add("contempo", GetType(String))
                Me.Columns.Add("conpausa", GetType(String))
                Me.Columns.Add("consom", GetType(String))
                Me.Columns.Add("confolha", GetType(String))
                Me.Columns.Add("conativas", GetType(String))
            End Sub
        End Class

        ' bound by frmarquivo (the adapter's names are hidden)
        Public Class concamdataDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("concamdata")
                ' One of seven tables that declare only a String Hora column: concamdata,
                ' concampesq, conteladata, contelapesq, Cameras, Enderecos and devicesinfo.
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        ' bound by frmarquivo (the adapter's names are hidden)
        Public Class concampesqDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("concampesq")
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        Public Class condelete30DataTable
            Inherits Global.System.Data.DataTable

            ''' <summary>
            ''' Its columns match condelete60's exactly, while condelete90 declares a different set.
            ''' </summary>
            Public Sub New()
                MyBase.New("condelete30")
                Me.Columns.Add("Control_ID", GetType(String))
                Me.Columns.Add("Measurement_ID", GetType(String))
                Me.Columns.Add("Cluster_Combination_ID", GetType(String))
                Me.Columns.Add("K", GetType(String))
                Me.Columns.Add("Alpha", GetType(String))
                Me.Columns.Add("P_Cut_Off", GetType(String))
                Me.Columns.Add("Correlation_Time_ms", GetType(String))
            End Sub
        End Class

        Public Class condelete60DataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("condelete60")
                Me.Columns.Add("Control_ID", GetType(String))
                Me.Columns.Add("Measurement_ID", GetType(String))
                Me.Columns.Add("Cluster_Combination_ID", GetType(String))
                Me.Columns.Add("K", GetType(String))
                Me.Columns.Add("Alpha", GetType(String))
                Me.Columns.Add("P_Cut_Off", GetType(String))
                Me.Columns.Add("Correlation_Time_ms", GetType(String))
            End Sub
        End Class

        Public Class condelete90DataTable
            Inherits Global.System.Data.DataTable

            ''' <summary>
            ''' Declares seven String columns, none of them shared with condelete30 or condelete60.
            ''' </summary>
            Public Sub New()
                MyBase.New("condelete90")
                Me.Columns.Add("id_pc", GetType(String))
                Me.Columns.Add("work_station", GetType(String))
                Me.Columns.Add("output", GetType(String))
                Me.Columns.Add("card_number", GetType(String))
                Me.Columns.Add("card_credits", GetType(String))
                Me.Columns.Add("seconds", GetType(String))
                Me.Columns.Add("clock_count", GetType(String))
            End Sub
        End Class

        Public Class conimagensDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("conimagens")
                Me.Columns.Add("conid", GetType(String))
                Me.Columns.Add("conpasta", GetType(String))
                Me.Columns.Add("conpausa", GetType(String))
                Me.Columns.Add("contempo", GetType(String))
                Me.Columns.Add("conativas", GetType(String))
                Me.Columns.Add("confolha", GetType(String))
                Me.Columns.Add("consom", GetType(String))
            End Sub
        End Class

        Public Class conimgdataDataTable
            Inherits Global.System.Data.DataTable

            ''' <summary>
            ''' Declares the same seven columns as conpesquisa, except that conpesquisa adds Hora at
            ''' the end.
            ''' </summary>
            Public Sub New()
                MyBase.New("conimgdata")
                Me.Columns.Add("dt", GetType(String))
                Me.Columns.Add("desc", GetType(String))
                Me.Columns.Add("d2", GetType(String))
                Me.Columns.Add("title", GetType(String))
                Me.Columns.Add("de", GetType(String))
                Me.Columns.Add("uri", GetType(String))
                Me.Columns.Add("origin", GetType(String))
            End Sub
        End Class

        ' the adapter's mapping, then Hora (frmarquivo)
        Public Class conpesquisaDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                ' Declares conimgdata's seven columns plus Hora, so one binding by name to Hora
                ' works on this table but not on conimgdata.
                MyBase.New("conpesquisa")
                Me.Columns.Add("dt", GetType(String))
                Me.Columns.Add("desc", GetType(String))
                Me.Columns.Add("d2", GetType(String))
                Me.Columns.Add("title", GetType(String))
                Me.Columns.Add("de", GetType(String))
                Me.Columns.Add("uri", GetType(String))
                Me.Columns.Add("origin", GetType(String))
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        Public Class contelaDataTable
            Inherits Global.System.Data.DataTable

            ''' <summary>
            ''' Every column, including id_utente, is a String, so values stay as text here.
            ''' </summary>
            Public Sub New()
                MyBase.New("contela")
                Me.Columns.Add("id_utente", GetType(String))
                Me.Columns.Add("nome", GetType(String))
                Me.Columns.Add("cognome", GetType(String))
                Me.Columns.Add("user", GetType(String))
                Me.Columns.Add("pass", GetType(String))
                Me.Columns.Add("email", GetType(String))
                Me.Columns.Add("foto", GetType(String))
            End Sub
        End Class

        ' bound by frmarquivo (the adapter's names are hidden)
        Public Class conteladataDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("conteladata")
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        ' bound by frmarquivo (the adapter's names are hidden)
        Public Class contelapesqDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("contelapesq")
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        Public Class datadelDataTable
            Inherits Global.System.Data.DataTable

            ''' <summary>
            ''' Unlike most tables here, these columns are typed. Assigning deldia a value that
            ''' cannot convert to a Date raises an error instead of storing text.
            ''' </summary>
            Public Sub New()
                MyBase.New("datadel")
                Me.Columns.Add("delid", GetType(Integer))
                Me.Columns.Add("deldia", GetType(Date))
            End Sub
        End Class

        ' the adapter's columns, then Hora (frmarquivo binds it under Imagens)
        Public Class imagensDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                ' imgdata and imghora are Dates, while Hora is a separate String column for the
                ' binding. imgfoto holds the image as a raw byte array.
                MyBase.New("imagens")
                Me.Columns.Add("imgid", GetType(Integer))
                Me.Columns.Add("imgpc", GetType(String))
                Me.Columns.Add("imguser", GetType(String))
                Me.Columns.Add("imgdata", GetType(Date))
                Me.Columns.Add("imgfoto", GetType(Byte()))
                Me.Columns.Add("imgtipo", GetType(String))
                Me.Columns.Add("imghora", GetType(Date))
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        ' its names are hidden: the Fill brings its columns
        Public Class passwDataTable
            Inherits Global.System.Data.DataTable

            ''' <summary>
            ''' Starts with no columns. A Fill adds whatever the query returns, because a
            ''' DataAdapter's default MissingSchemaAction is Add.
            ''' </summary>
            Public Sub New()
                MyBase.New("passw")
            End Sub
        End Class

        ' the adapter's columns, then those frmarquivo binds under Pesquisa
        Public Class pesquisaDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("pesquisa")
                ' pesqid is an Integer with no AutoIncrement, unlike agenda's id, so the table
                ' itself generates no key for rows added here.
                Me.Columns.Add("pesqid", GetType(Integer))
                ' Must stay a Date, because ApplySearchFilter compares it against #...# date
                ' literals to select a range of days.
                Me.Columns.Add("pesqdatainicial", GetType(Date))
                Me.Columns.Add("pesqdatafinal", GetType(Date))
                Me.Columns.Add("Data", GetType(String))
                Me.Columns.Add("Local", GetType(String))
                Me.Columns.Add("Hora", GetType(String))
                Me.Columns.Add("Status", GetType(String))
            End Sub
        End Class

        Public Class regaDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("rega")
                ' idchave is an Integer with no AutoIncrement, so the table does not number new
                ' rows itself.
                Me.Columns.Add("idchave", GetType(Integer))
                Me.Columns.Add("chave", GetType(String))
                Me.Columns.Add("rgnome", GetType(String))
            End Sub
        End Class

        Public Class tempoDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("tempo")
                Me.Columns.Add("tempid", GetType(Integer))
                ' temp is a Date, so the table holds only values that convert to a date.
                Me.Columns.Add("temp", GetType(Date))
            End Sub
        End Class

        ' bound by frmarquivo; no adapter fills it
        Public Class CamerasDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                ' Since no adapter fills it, it stays empty, and anything bound to it sees zero
                ' rows.
                MyBase.New("Cameras")
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        ' bound by frmarquivo; no adapter fills it
        Public Class EnderecosDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("Enderecos")
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        ' bound by frmarquivo; no adapter fills it
        Public Class telaDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("tela")
                ' Holds three String columns, where the other unfilled tables declare only Hora.
                Me.Columns.Add("Campo3", GetType(String))
                Me.Columns.Add("Data", GetType(String))
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        ' bound by frmarquivo; no adapter fills it
        Public Class devicesinfoDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("devicesinfo")
                Me.Columns.Add("Hora", GetType(String))
            End Sub
        End Class

        ' bound by PcControlForm (the names it reads through the hidden strings are left out)
        Public Class configuraDataTable
            Inherits Global.System.Data.DataTable

            Public Sub New()
                MyBase.New("configura")
                ' The table has ten columns. ebootint, erevelador, eplanilha and terms_plan are
                ' Boolean, and the other six are String, so a binding to a Boolean property gets a
                ' value of the right type.
                Me.Columns.Add("ebootint", GetType(Boolean))
                Me.Columns.Add("nome", GetType(String))
                Me.Columns.Add("tipo_ebl", GetType(String))
                Me.Columns.Add("end_rv", GetType(String))
                Me.Columns.Add("erevelador", GetType(Boolean))
                ' tempoarquivo is held as text, not as a number or a date.
                Me.Columns.Add("tempoarquivo", GetType(String))
                Me.Columns.Add("eplanilha", GetType(Boolean))
                Me.Columns.Add("end_plan", GetType(String))
                Me.Columns.Add("end_origemplan", GetType(String))
                Me.Columns.Add("terms_plan", GetType(Boolean))
            End Sub
        End Class
    End Class

End Namespace
