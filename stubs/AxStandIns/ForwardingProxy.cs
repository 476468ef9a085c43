// Part of the ActiveX host stand-in: stands for the COM object reference that AxHost.GetOcx,
// and the picture and font conversions, hand out. A cast to any interface succeeds; each call
// goes by name to the object behind it, and a member that object lacks throws
// NotSupportedException naming it.
using System;
using System.Linq;
using System.Reflection;
using System.Runtime.Remoting;
using System.Runtime.Remoting.Messaging;
using System.Runtime.Remoting.Proxies;

namespace AxStandIns
{
    internal sealed class ForwardingProxy : RealProxy, IRemotingTypeInfo
    {
        private readonly object target;

        private ForwardingProxy(object target) : base(typeof(MarshalByRefObject))
        {
            this.target = target;
        }

        public static object Wrap(object target)
        {
            return target == null ? null : new ForwardingProxy(target).GetTransparentProxy();
        }

        public static object Unwrap(object proxy)
        {
            return proxy == null ? null : ((ForwardingProxy)RemotingServices.GetRealProxy(proxy)).target;
        }

        public string TypeName
        {
            get { return target.GetType().FullName; }
            set { }
        }

        public bool CanCastTo(Type fromType, object o)
        {
            return true;
        }

        /// <summary>
        /// Finds the method in the most derived class that declares one of that name and arity,
        /// so a stand-in's own member wins over a base member it hides.
        /// </summary>
        public override IMessage Invoke(IMessage msg)
        {
            IMethodCallMessage call = (IMethodCallMessage)msg;
            MethodInfo method = null;
            for (Type type = target.GetType(); type != null && method == null; type = type.BaseType)
            {
                method = type.GetMethods(BindingFlags.Public | BindingFlags.Instance | BindingFlags.DeclaredOnly)
                    .FirstOrDefault(m => m.Name == call.MethodName && m.GetParameters().Length == call.ArgCount);
            }
            if (method == null)
            {
                return new ReturnMessage(new NotSupportedException(target.GetType().Name + " has no " + call.MethodName), call);
            }
            object[] args = call.Args;
            try
            {
                object result = method.Invoke(target, args);
                return new ReturnMessage(result, args, args.Length, call.LogicalCallContext, call);
            }
            catch (TargetInvocationException e)
            {
                return new ReturnMessage(e.InnerException, call);
            }
        }
    }
}
