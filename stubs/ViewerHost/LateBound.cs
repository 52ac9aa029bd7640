// Part of the ActiveX host stand-in: late binding as IDispatch gives it. Wrap hands out a transparent
// proxy that casts to any interface and dispatches each call by member name to the object behind it,
// so the control needs only the members that are called.
using System.Reflection;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

namespace System.Windows.Forms
{
    internal class LateBound : RealProxy, IRemotingTypeInfo
    {
        private readonly object target;

        private LateBound(object target) : base(typeof(MarshalByRefObject))
        {
            this.target = target;
        }

        public string TypeName
        {
            get { return target.GetType().FullName; }
            set { }
        }

        public static object Wrap(object target)
        {
            return new LateBound(target).GetTransparentProxy();
        }

        /// <summary>The object behind a proxy made by Wrap, or the object itself.</summary>
        public static object Unwrap(object value)
        {
            if (value != null && RemotingServices.IsTransparentProxy(value))
            {
                return ((LateBound)RemotingServices.GetRealProxy(value)).target;
            }
            return value;
        }

        public static object Call(object proxy, string name, params object[] args)
        {
            object target = Unwrap(proxy);
            MethodInfo method = target.GetType().GetMethod(name, BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase);
            if (method == null)
            {
                throw new MissingMethodException(target.GetType().FullName, name);
            }
            ParameterInfo[] parameters = method.GetParameters();
            object[] values = new object[parameters.Length];
            for (int i = 0; i < parameters.Length; i++)
            {
                object arg = i < args.Length ? args[i] : null;
                Type type = parameters[i].ParameterType;
                values[i] = arg == null || type.IsInstanceOfType(arg) ? arg
                    : type.IsEnum ? Enum.ToObject(type, arg) : Convert.ChangeType(arg, type);
            }
            try
            {
                return method.Invoke(target, values);
            }
            catch (TargetInvocationException e)
            {
                throw e.InnerException;
            }
        }

        public bool CanCastTo(Type fromType, object o)
        {
            return true;
        }

        public override IMessage Invoke(IMessage msg)
        {
            IMethodCallMessage call = (IMethodCallMessage)msg;
            try
            {
                object result = Call(target, call.MethodName, call.Args);
                Type returnType = ((MethodInfo)call.MethodBase).ReturnType;
                if (result != null && returnType != typeof(void) && !returnType.IsInstanceOfType(result) && !RemotingServices.IsTransparentProxy(result))
                {
                    result = returnType.IsEnum ? Enum.ToObject(returnType, result) : Convert.ChangeType(result, returnType);
                }
                return new ReturnMessage(result, null, 0, call.LogicalCallContext, call);
            }
            catch (Exception e)
            {
                return new ReturnMessage(e, call);
            }
        }
    }
}
