Option Explicit On

Namespace ASP

    <System.Runtime.CompilerServices.CompilerGlobalScope()>
    Public Class pharmacystore_pharmacystore_master
        Inherits Global.PharmacyStore_PharmacyStore

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/PharmacyStore/PharmacyStore.master"
            Me.ContentPlaceHolders.Add("masterhead")
            Me.ContentPlaceHolders.Add("doctorcontentplaceholder")
        End Sub

        Protected Overrides ReadOnly Property SupportAutoEvents() As Boolean
            Get
                Return False
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlContentPlaceHolder(ByVal id As String) As ContentPlaceHolder
            Dim __ctrl As ContentPlaceHolder = New ContentPlaceHolder()
            __ctrl.ID = id
            Dim template As ITemplate = CType(Me.ContentTemplates(id), ITemplate)
            If template IsNot Nothing Then Me.InstantiateInContentPlaceHolder(__ctrl, template)
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlScriptManager1() As ScriptManager
            Dim __ctrl As ScriptManager = New ScriptManager()
            Me.ScriptManager1 = __ctrl
            __ctrl.ID = "ScriptManager1"
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlddlStoreCounter() As HtmlSelect
            Dim __ctrl As HtmlSelect = New HtmlSelect()
            Me.ddlStoreCounter = __ctrl
            __ctrl.ID = "ddlStoreCounter"
            __ctrl.DataTextField = "sto_name"
            __ctrl.DataValueField = "sto_code"
            CType(__ctrl, IAttributeAccessor).SetAttribute("title", "Store counter")
            CType(__ctrl, IAttributeAccessor).SetAttribute("onchange", "$('[id$=btnCounterChange]').val(this.value); this.form.submit();")
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Function __BuildControlform1() As HtmlForm
            Dim __ctrl As HtmlForm = New HtmlForm()
            __ctrl.ID = "form1"
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(Me.__BuildControlScriptManager1())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <div class=""StoreBar"">Store counter " & vbCrLf & "        "))
            __parser.AddParsedSubObject(Me.__BuildControlddlStoreCounter())
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    </div>" & vbCrLf & "    "))
            __parser.AddParsedSubObject(Me.__BuildControlContentPlaceHolder("DoctorContentPlaceHolder"))
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            Return __ctrl
        End Function

        <System.Diagnostics.DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ByVal __ctrl As pharmacystore_pharmacystore_master)
            Dim __parser As IParserAccessor = __ctrl
            __parser.AddParsedSubObject(New LiteralControl("<!DOCTYPE html>" & vbCrLf & "<html>" & vbCrLf & "<head>" & vbCrLf &
                "    <title>Store Issue List</title>" & vbCrLf &
                "    <script type=""text/javascript"" src=""../Scripts/jquery.min.js""></script>" & vbCrLf &
                "    <script type=""text/javascript"" src=""../Scripts/DateTimePicker.js""></script>" & vbCrLf & "    "))
            __parser.AddParsedSubObject(Me.__BuildControlContentPlaceHolder("Masterhead"))
            __parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</head>" & vbCrLf & "<body>" & vbCrLf))
            __parser.AddParsedSubObject(Me.__BuildControlform1())
            __parser.AddParsedSubObject(New LiteralControl("</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <System.Diagnostics.DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
        End Sub
    End Class
End Namespace
