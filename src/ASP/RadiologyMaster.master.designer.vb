Namespace ASP
    ''' <summary>
    ''' The precompiled master page ~/Radiology/RadiologyMaster.master of the radiology screens:
    ''' the html and head (jQuery, jQuery UI and the ContentPlaceHolder "head"), and a form that
    ''' holds the ScriptManager and the ContentPlaceHolder "ContentPlaceHolder1".
    ''' </summary>
    Public Class radiology_radiologymaster_master
        Inherits Global.System.Web.UI.MasterPage

        Private __Template_head As ITemplate
        Private __Template_ContentPlaceHolder1 As ITemplate

        <DebuggerNonUserCode()>
        Public Sub New()
            MyBase.New()
            Me.AppRelativeVirtualPath = "~/Radiology/RadiologyMaster.master"
            Me.ContentPlaceHolders.Add("head")
            Me.ContentPlaceHolders.Add("contentplaceholder1")
        End Sub

        <DebuggerNonUserCode()>
        Private Function __BuildControlContentPlaceHolder(id As String, template As ITemplate) As ContentPlaceHolder
            Dim ctrl As ContentPlaceHolder = New ContentPlaceHolder()
            ctrl.ID = id
            If template IsNot Nothing Then
                template.InstantiateIn(ctrl)
            End If
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlHead() As HtmlHead
            Dim ctrl As HtmlHead = New HtmlHead("head")
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    <meta charset=""utf-8"" />" & vbCrLf & "    <link rel=""icon"" href=""data:,"" />" & vbCrLf &
                "    <link rel=""stylesheet"" href=""../node_modules/jquery-ui-dist/jquery-ui.min.css"" />" & vbCrLf &
                "    <script src=""../node_modules/jquery/dist/jquery.min.js""></script>" & vbCrLf &
                "    <script src=""../node_modules/jquery-ui-dist/jquery-ui.min.js""></script>" & vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlContentPlaceHolder("head", Me.__Template_head))
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Function __BuildControlForm1() As HtmlForm
            Dim ctrl As HtmlForm = New HtmlForm()
            ctrl.ID = "form1"
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            Dim scriptManager As ScriptManager = New ScriptManager()
            scriptManager.ID = "ScriptManager1"
            parser.AddParsedSubObject(scriptManager)
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "    "))
            parser.AddParsedSubObject(Me.__BuildControlContentPlaceHolder("ContentPlaceHolder1", Me.__Template_ContentPlaceHolder1))
            parser.AddParsedSubObject(New LiteralControl(vbCrLf))
            Return ctrl
        End Function

        <DebuggerNonUserCode()>
        Private Sub __BuildControlTree(ctrl As radiology_radiologymaster_master)
            If Me.ContentTemplates IsNot Nothing Then
                Me.__Template_head = CType(Me.ContentTemplates("head"), ITemplate)
                Me.__Template_ContentPlaceHolder1 = CType(Me.ContentTemplates("ContentPlaceHolder1"), ITemplate)
            End If
            Dim parser As IParserAccessor = ctrl
            parser.AddParsedSubObject(New LiteralControl("<!DOCTYPE html>" & vbCrLf & "<html>" & vbCrLf))
            parser.AddParsedSubObject(Me.__BuildControlHead())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "<body>" & vbCrLf))
            parser.AddParsedSubObject(Me.__BuildControlForm1())
            parser.AddParsedSubObject(New LiteralControl(vbCrLf & "</body>" & vbCrLf & "</html>" & vbCrLf))
        End Sub

        <DebuggerNonUserCode()>
        Protected Overrides Sub FrameworkInitialize()
            MyBase.FrameworkInitialize()
            Me.__BuildControlTree(Me)
        End Sub
    End Class
End Namespace
