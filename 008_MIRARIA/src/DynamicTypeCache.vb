Imports System.Reflection
Imports System.Reflection.Emit

Friend NotInheritable Class DynamicTypeCache
    Private _mb As ModuleBuilder

    Private _dynTypeCache As Hashtable

    Public RuntimeModule As System.Reflection.Module


    Public Sub New()

        _dynTypeCache = New Hashtable

        Dim name As String = Guid.NewGuid.ToString

        Dim an As New AssemblyName(name)

        an.Version = New Version(1, 0, 0, 0)

        Dim ab As AssemblyBuilder = AppDomain.CurrentDomain.DefineDynamicAssembly(an, AssemblyBuilderAccess.Run)

        _mb = ab.DefineDynamicModule(name, False)

        Dim mods() As System.Reflection.Module = _mb.Assembly.GetModules

        RuntimeModule = mods(0)

    End Sub

    Friend Function GetDelegateType(ByVal signature As String, ByVal rt As Type, ByVal types() As Type) As Type

        Dim key As String = GetSignature(rt, types)

        Dim dt As Type = CType(_dynTypeCache(key), Type)

        If Not dt Is Nothing Then

            Return dt

        End If

        dt = CreateType(signature, rt, types)

        _dynTypeCache(key) = dt

        Return dt

    End Function

    Friend Function CreateInvoker(ByVal dm As DynamicMethod, ByVal tp As Type) As Object

        Dim gm As Guid = Guid.NewGuid

        Dim s As String = gm.ToString

        Dim td As TypeBuilder = _mb.DefineType(s, TypeAttributes.Public Or TypeAttributes.Sealed Or TypeAttributes.AutoClass, GetType(Object))

        Dim methodField As FieldBuilder = td.DefineField(s.Substring(0, 4), GetType(DynamicMethod), FieldAttributes.Private)

        Dim typeField As FieldBuilder = td.DefineField(s.Substring(4, 4), GetType(Type), FieldAttributes.Private)

        Dim cb As ConstructorBuilder = td.DefineConstructor(MethodAttributes.Public Or MethodAttributes.HideBySig, _
                                                            CallingConventions.Standard, New Type() {GetType(DynamicMethod), GetType(Type)})

        Dim no As ConstructorInfo = GetType(Object).GetConstructor(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {}, Nothing)

        Dim il As ILGenerator = cb.GetILGenerator

        il.Emit(OpCodes.Ldarg_0)
        il.Emit(OpCodes.Call, no)
        il.Emit(OpCodes.Ldarg_0)
        il.Emit(OpCodes.Ldarg_1)
        il.Emit(OpCodes.Stfld, methodField)
        il.Emit(OpCodes.Ldarg_0)
        il.Emit(OpCodes.Ldarg_2)
        il.Emit(OpCodes.Stfld, typeField)
        il.Emit(OpCodes.Ret)

        il = td.DefineMethod(dm.Name, MethodAttributes.Public Or MethodAttributes.HideBySig, GetType(System.Delegate), New Type() {GetType(Object)}).GetILGenerator

        Dim mi As MethodInfo = GetType(DynamicMethod).GetMethod("CreateDelegate", BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, New Type() {GetType(Type), GetType(Object)}, Nothing)

        il.Emit(OpCodes.Ldarg_0)
        il.Emit(OpCodes.Ldfld, methodField)
        il.Emit(OpCodes.Ldarg_0)
        il.Emit(OpCodes.Ldfld, typeField)
        il.Emit(OpCodes.Ldarg_1)

        il.Emit(OpCodes.Callvirt, mi)
        il.Emit(OpCodes.Ret)

        Return Activator.CreateInstance(td.CreateType, New Object() {dm, tp})

    End Function

    Private Function CreateType(ByVal sig As String, ByVal rt As Type, ByVal types() As Type) As Type

        Dim td As TypeBuilder = _mb.DefineType(sig, TypeAttributes.Public Or TypeAttributes.Sealed Or TypeAttributes.AutoClass, GetType(System.MulticastDelegate))

        Dim cb As ConstructorBuilder = td.DefineConstructor(MethodAttributes.Public Or MethodAttributes.HideBySig Or MethodAttributes.RTSpecialName, _
                                                            CallingConventions.Standard, New Type() {GetType(Object), GetType(IntPtr)})

        cb.SetImplementationFlags(MethodImplAttributes.Managed Or MethodImplAttributes.Runtime)

        Dim mb As MethodBuilder = td.DefineMethod("Invoke", MethodAttributes.Public Or MethodAttributes.Virtual Or MethodAttributes.HideBySig Or MethodAttributes.VtableLayoutMask, rt, types)

        mb.SetImplementationFlags(MethodImplAttributes.Managed Or MethodImplAttributes.Runtime)

        Return td.CreateType

    End Function

    Private Shared Function GetSignature(ByVal rt As Type, ByVal types() As Type) As String

        Dim ti As Integer = types.Length

        If ti = 0 Then

            Return rt.FullName

        End If

        Dim sb As New Text.StringBuilder

        For i As Integer = 0 To ti - 1

            sb.Append(types(i).FullName)

        Next i

        sb.Append(rt.FullName)

        Return sb.ToString

    End Function

End Class
