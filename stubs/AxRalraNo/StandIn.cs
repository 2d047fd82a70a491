// Stand-in for the ActiveX controls behind the AxRalraNo wrappers: the shared part, and the whole of the
// stand-in for the print-preview control (CLSID 664e2200-24db-11d2-9a82-444553540000).
// Without COM the controls cannot be created, so each stand-in is a transparent proxy over the control's
// interface: a call reaches the stand-in's own public member of the same name (get_X/set_X are the
// accessors of a property X), any other get_X/set_X keeps the value as set (default value until then),
// and any other method throws NotSupportedException naming it. Event sinks connected through
// AxHost.ConnectionPointCookie are kept in Sinks.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Runtime.InteropServices;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;
using System.Windows.Forms;

namespace AxRalraNo
{
    internal abstract class StandIn : RealProxy
    {
        internal readonly List<object> Sinks = new List<object>();
        private readonly Dictionary<string, object> values = new Dictionary<string, object> { { "Enabled()", true } };
        private readonly Dictionary<string, MethodInfo> own;

        protected StandIn(Type controlInterface) : base(controlInterface)
        {
            own = GetType().GetMethods(BindingFlags.Public | BindingFlags.Instance)
                .Where(m => m.DeclaringType != typeof(StandIn) && typeof(StandIn).IsAssignableFrom(m.DeclaringType))
                .ToDictionary(m => m.Name);
        }

        public override IMessage Invoke(IMessage msg)
        {
            IMethodCallMessage call = (IMethodCallMessage)msg;
            MethodInfo method = (MethodInfo)call.MethodBase;
            try
            {
                object result;
                lock (Sinks)
                    result = Dispatch(call.MethodName, method, call.Args);
                return new ReturnMessage(To(result, method.ReturnType), null, 0, call.LogicalCallContext, call);
            }
            catch (TargetInvocationException e)
            {
                return new ReturnMessage(e.InnerException, call);
            }
            catch (Exception e)
            {
                return new ReturnMessage(e, call);
            }
        }

        private object Dispatch(string name, MethodInfo method, object[] args)
        {
            if (method.DeclaringType == typeof(object))
                return method.Invoke(this, args);
            MethodInfo mine;
            if (own.TryGetValue(name, out mine) && mine.GetParameters().Length == args.Length)
                return mine.Invoke(this, mine.GetParameters().Select((p, i) => To(args[i], p.ParameterType)).ToArray());
            object value;
            if (name.StartsWith("get_", StringComparison.Ordinal))
                return values.TryGetValue(Key(name, args, args.Length), out value) ? value : null;
            if (name.StartsWith("set_", StringComparison.Ordinal) && args.Length > 0)
            {
                values[Key(name, args, args.Length - 1)] = args[args.Length - 1];
                return null;
            }
            throw new NotSupportedException(name + " is not supported by the stand-in for the " + GetProxiedType().Name + " control.");
        }

        private static string Key(string accessor, object[] args, int indexCount)
        {
            return accessor.Substring(4) + "(" + string.Join(",", args.Take(indexCount)) + ")";
        }

        /// <summary>Converts a value to the type a caller expects: nothing becomes "" or the type's default.</summary>
        internal static object To(object value, Type type)
        {
            if (type == typeof(void))
                return null;
            if (type.IsByRef)
                type = type.GetElementType();
            if (value == null || value is DBNull)
                return type == typeof(string) ? "" : type.IsValueType ? Activator.CreateInstance(type) : null;
            if (type.IsInstanceOfType(value))
                return value;
            try
            {
                if (type.IsEnum)
                    return Enum.ToObject(type, Convert.ChangeType(value, Enum.GetUnderlyingType(type), CultureInfo.CurrentCulture));
                return Convert.ChangeType(value, type, CultureInfo.CurrentCulture);
            }
            catch (Exception e) when (e is FormatException || e is InvalidCastException || e is OverflowException)
            {
                return To(null, type);
            }
        }
    }

    /// <summary>The print-preview control: keeps the values set on it, draws no pages.</summary>
    [Guid("664e2200-24db-11d2-9a82-444553540000")]
    internal sealed class SpreadPreview : StandIn
    {
        internal SpreadPreview() : base(typeof(RalraNo._DSpreadPreview)) { }
    }
}
