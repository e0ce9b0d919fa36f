using System;

namespace Base
{
    [Serializable]
    public abstract class Base : MarshalByRefObject
    {
        public override object InitializeLifetimeService()
        {
            // A null lease keeps remoted instances alive until their domain unloads.
            return null;
        }

        public Base()
        {
        }
    }
}
