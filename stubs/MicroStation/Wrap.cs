// Stand-in for MicroStation (the CAD host behind Bentley.Interop.MicroStationDGN), part 1 of 3:
// the interface plumbing. The interop interfaces declare many members while the programs call
// few, so each stand-in object is a plain class with only the members called; Wrap.New makes it
// through a subclass, built at run time, that implements the interfaces the programs cast it to.
// Each interface member calls the class's public member of the same name and parameters, and
// the others throw NotImplementedException naming the member.
using System;
using System.Collections.Generic;
using System.Linq;
using System.Reflection;
using System.Reflection.Emit;

namespace MicroStationStandIn
{
    public static class Wrap
    {
        static readonly ModuleBuilder module = AppDomain.CurrentDomain
            .DefineDynamicAssembly(new AssemblyName("MicroStationStandIn.Wrappers"), AssemblyBuilderAccess.Run)
            .DefineDynamicModule("Wrappers");
        static readonly Dictionary<string, Type> types = new Dictionary<string, Type>();

        public static T New<T>(params Type[] interfaces) where T : new()
        {
            string name = typeof(T).Name + "_" + string.Join("_", interfaces.Select(i => i.Name));
            Type t;
            lock (types)
                if (!types.TryGetValue(name, out t))
                    types[name] = t = Build(typeof(T), interfaces, name);
            return (T)Activator.CreateInstance(t);
        }

        static Type Build(Type baseType, Type[] interfaces, string name)
        {
            Type[] all = interfaces.SelectMany(i => i.GetInterfaces().Concat(new[] { i })).Distinct().ToArray();
            TypeBuilder tb = module.DefineType(name, TypeAttributes.Public | TypeAttributes.Class, baseType, all);
            foreach (Type i in all)
                foreach (MethodInfo m in i.GetMethods())
                {
                    Type[] ps = m.GetParameters().Select(p => p.ParameterType).ToArray();
                    MethodBuilder mb = tb.DefineMethod(i.FullName + "." + m.Name, MethodAttributes.Private | MethodAttributes.Virtual
                        | MethodAttributes.Final | MethodAttributes.HideBySig | MethodAttributes.NewSlot, m.ReturnType, ps);
                    ILGenerator il = mb.GetILGenerator();
                    MethodInfo target = baseType.GetMethod(m.Name, BindingFlags.Public | BindingFlags.Instance, null, ps, null);
                    if (target == null)
                    {
                        il.Emit(OpCodes.Ldstr, i.Name + "." + m.Name + " is not in the MicroStation stand-in");
                        il.Emit(OpCodes.Newobj, typeof(NotImplementedException).GetConstructor(new[] { typeof(string) }));
                        il.Emit(OpCodes.Throw);
                    }
                    else
                    {
                        for (short a = 0; a <= ps.Length; a++) il.Emit(OpCodes.Ldarg, a);
                        il.Emit(OpCodes.Callvirt, target);
                        Type r = target.ReturnType;
                        if (m.ReturnType == typeof(void) && r != typeof(void)) il.Emit(OpCodes.Pop);
                        else if (m.ReturnType != r)
                        {
                            if (r.IsValueType) il.Emit(OpCodes.Box, r);
                            il.Emit(m.ReturnType.IsValueType ? OpCodes.Unbox_Any : OpCodes.Castclass, m.ReturnType);
                        }
                        il.Emit(OpCodes.Ret);
                    }
                    tb.DefineMethodOverride(mb, m);
                }
            return tb.CreateType();
        }
    }
}
