// Stand-in for the licX licence server's client (licX.LicXLicenseProvider, licX.LicXLicenseComponent).
// It always refuses: asked for a licence it raises LicenseCheckFailed on every LicXLicenseComponent of
// the instance being checked and grants none, so LicenseManager.Validate throws. No key, setting or
// date makes it grant one.
using System;
using System.ComponentModel;
using System.Reflection;

namespace licX
{
    public class LicenseCheckFailedEventArgs : EventArgs { }

    public class EvaluationLicenseUsedEventArgs : EventArgs { }

    public class LicXLicenseComponent : Component
    {
        public LicXLicenseComponent() { }

        public LicXLicenseComponent(IContainer container) { container.Add(this); }

        // Never raised: no evaluation licence is granted either.
#pragma warning disable CS0067
        public event EventHandler<EvaluationLicenseUsedEventArgs> EvaluationLicenseUsed;
#pragma warning restore CS0067
        public event EventHandler<LicenseCheckFailedEventArgs> LicenseCheckFailed;

        internal void OnLicenseCheckFailed() { LicenseCheckFailed?.Invoke(this, new LicenseCheckFailedEventArgs()); }
    }

    public class LicXLicenseProvider : LicenseProvider
    {
        public override License GetLicense(LicenseContext context, Type type, object instance, bool allowExceptions)
        {
            for (Type t = instance?.GetType(); t != null; t = t.BaseType)
                foreach (FieldInfo f in t.GetFields(BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.DeclaredOnly))
                    if (typeof(LicXLicenseComponent).IsAssignableFrom(f.FieldType))
                        (f.GetValue(instance) as LicXLicenseComponent)?.OnLicenseCheckFailed();
            return null;
        }
    }
}
