Imports System.ServiceModel.Channels
Imports System.ServiceModel.Configuration
Imports System.ServiceModel.Description
Imports System.ServiceModel.Dispatcher
Imports System.Threading

Namespace Common
    ''' <summary>
    ''' Under Mono a web-service call made on the Windows Forms UI thread at times never sees its
    ''' reply: the HTTP client posts its continuation to the UI thread's SynchronizationContext,
    ''' while that thread waits for the call. app.config gives the web-service clients this
    ''' behaviour, so each call runs without that context and gets it back with the reply.
    ''' </summary>
    Public Class UiThreadCallBehavior
        Inherits BehaviorExtensionElement
        Implements IEndpointBehavior, IClientMessageInspector

        Public Overrides ReadOnly Property BehaviorType() As Type
            Get
                Return GetType(UiThreadCallBehavior)
            End Get
        End Property

        Protected Overrides Function CreateBehavior() As Object
            Return New UiThreadCallBehavior
        End Function

        Public Sub ApplyClientBehavior(ByVal endpoint As ServiceEndpoint, ByVal clientRuntime As ClientRuntime) Implements IEndpointBehavior.ApplyClientBehavior
            clientRuntime.MessageInspectors.Add(Me)
        End Sub

        Public Sub AddBindingParameters(ByVal endpoint As ServiceEndpoint, ByVal bindingParameters As BindingParameterCollection) Implements IEndpointBehavior.AddBindingParameters
        End Sub

        Public Sub ApplyDispatchBehavior(ByVal endpoint As ServiceEndpoint, ByVal endpointDispatcher As EndpointDispatcher) Implements IEndpointBehavior.ApplyDispatchBehavior
        End Sub

        Public Sub Validate(ByVal endpoint As ServiceEndpoint) Implements IEndpointBehavior.Validate
        End Sub

        Public Function BeforeSendRequest(ByRef request As Message, ByVal channel As System.ServiceModel.IClientChannel) As Object Implements IClientMessageInspector.BeforeSendRequest
            Dim uiContext As SynchronizationContext = SynchronizationContext.Current
            SynchronizationContext.SetSynchronizationContext(Nothing)
            Return uiContext
        End Function

        Public Sub AfterReceiveReply(ByRef reply As Message, ByVal correlationState As Object) Implements IClientMessageInspector.AfterReceiveReply
            SynchronizationContext.SetSynchronizationContext(CType(correlationState, SynchronizationContext))
        End Sub
    End Class
End Namespace
