' Stands in for the Deklarit run-time library: [OnBuiltUp] methods run once their object is built.
Imports System.Reflection
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder

Namespace Deklarit.Practices.CompositeUI.BuilderStrategies

    ''' <summary>The method (without parameters) runs after the object's services and CreateNew properties are set.</summary>
    <AttributeUsage(AttributeTargets.Method)> _
    Public Class OnBuiltUpAttribute
        Inherits Attribute
        Implements IBuilderAttribute

        Public Sub OnBuiltUp(ByVal target As Object, ByVal method As MethodInfo, ByVal workItem As WorkItem) Implements IBuilderAttribute.OnBuiltUp
            Try
                method.Invoke(target, Nothing)
            Catch ex As TargetInvocationException
                System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            End Try
        End Sub

    End Class

End Namespace
