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

        /// <summary>Calls the member of that name (a property as get_Name or set_Name) on the object behind a proxy.</summary>
        public static object Call(object proxy, string name, params object[] args)
        {
            object target = Unwrap(proxy);
            MethodInfo method = target.GetType().GetMethod(name, BindingFlags.Public | BindingFlags.Instance | BindingFlags.IgnoreCase);
            if (method == null)
            {
                throw new MissingMethodException(target.GetType().FullName, name);
            }
            try
            {
                return method.Invoke(target, args);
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
                return new ReturnMessage(Call(target, call.MethodName, call.Args), null, 0, call.LogicalCallContext, call);
            }
            catch (Exception e)
            {
                return new ReturnMessage(e, call);
            }
        }
    }
}
