using System.Reflection;

namespace NGridDrawer.Components
{
    /// <summary>
    /// Reflection copies limited to the public properties declared on T, so only interface members
    /// are transferred.
    /// </summary>
    public static class PropHelper
    {
        public static void CopyProperty<T>(T source, T target, string propertyName)
        {
            PropertyInfo myProp = typeof (T).GetProperty(propertyName);
            // Unknown names and read-only properties are silently skipped.
            if (myProp == null ||
                myProp.GetSetMethod() == null)
                return;
            object value = myProp.GetValue(source, null);
            myProp.SetValue(target, value, null);
        }

        public static void MovePropertiesTo<T>(T source, T target)
        {
            // Copying an object onto itself is a no-op.
            if (source.Equals(target))
                return;
            PropertyInfo[] properties = typeof (T).GetProperties(BindingFlags.Public | BindingFlags.Instance);
            foreach (PropertyInfo item in properties)
            {
                if (item.GetSetMethod() == null)
                    continue;
                object value = item.GetValue(source, null);
                item.SetValue(target, value, null);
            }
        }

        /// <summary>
        /// Looks up on the runtime type, so a property present on obj but not on T still returns
        /// true; CopyProperty then ignores it.
        /// </summary>
        public static bool ContainsProp<T>(T obj, string propertyName)
        {
            return obj.GetType().GetProperty(propertyName) != null;
        }
    }
}
