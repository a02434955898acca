using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq.Expressions;
using Galtarix.Transformation.Shared.Registry;

namespace Galtarix.Transformation.Shared.Configuration
{
    /// <summary>
    /// Registry-backed server settings. A setter records the new value in ModifiedAttributes and
    /// raises PropertyChanged; Commit writes the recorded values to the registry.
    /// </summary>
    public class Configuration : INotifyPropertyChanged
    {
        private const string ServerKey = @"SOFTWARE\Galtarix\Transformation\4.0\Server";

        private static Configuration _instance;

        private readonly Dictionary<RegistryValueAttribute, object> _modifiedAttributes = new Dictionary<RegistryValueAttribute, object>();
        private string _serviceLanguage;
        private string _registryValueSnapShotPath;

        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>
        /// The settings as the server processes read them.
        /// </summary>
        public static Configuration Instance
        {
            get { return _instance ?? (_instance = new Configuration()); }
        }

        [Category("Server")]
        [Description("Language of the server services (culture name, e.g. en-US).")]
        [RegistryValue(eRegistryRoot.HklmWin64, ServerKey, "ServiceLanguage", DefaultValue = "")]
        public string ServiceLanguage
        {
            get { return _serviceLanguage ?? (_serviceLanguage = RegistryAccessor.Instance.GetValue(() => ServiceLanguage)); }
            set
            {
                if (value == ServiceLanguage)
                    return;

                _serviceLanguage = value;
                ModifiedAttributes[RegistryValueAttribute.GetAttribute(() => ServiceLanguage)] = value;
                OnPropertyChanged(() => ServiceLanguage);
            }
        }

        [Category("Server")]
        [DisplayName("SnapShotPath")]
        [Description("Folder the extraction process saves snapshots of its work to; empty saves none.")]
        [RegistryValue(eRegistryRoot.HklmWin64, ServerKey, "SnapShotPath", DefaultValue = "")]
        public string RegistryValueSnapShotPath
        {
            get { return _registryValueSnapShotPath ?? (_registryValueSnapShotPath = RegistryAccessor.Instance.GetValue(() => RegistryValueSnapShotPath)); }
            set
            {
                if (value == RegistryValueSnapShotPath)
                    return;

                _registryValueSnapShotPath = value;
                ModifiedAttributes[RegistryValueAttribute.GetAttribute(() => RegistryValueSnapShotPath)] = value;
                OnPropertyChanged(() => RegistryValueSnapShotPath);
            }
        }

        /// <summary>
        /// Values set but not yet committed, by the registry value they belong to.
        /// </summary>
        [Browsable(false)]
        public IDictionary<RegistryValueAttribute, object> ModifiedAttributes
        {
            get { return _modifiedAttributes; }
        }

        [Browsable(false)]
        public bool Modified
        {
            get { return _modifiedAttributes.Count > 0; }
        }

        public bool IsModified<T>(Expression<Func<T>> expression)
        {
            return _modifiedAttributes.ContainsKey(RegistryValueAttribute.GetAttribute(expression));
        }

        /// <summary>
        /// Writes every modified value to the registry.
        /// </summary>
        public void Commit()
        {
            foreach (KeyValuePair<RegistryValueAttribute, object> modified in _modifiedAttributes)
            {
                RegistryAccessor.Instance.SetValue(modified.Key, modified.Value);
            }
            _modifiedAttributes.Clear();
        }

        protected void OnPropertyChanged<T>(Expression<Func<T>> expression)
        {
            PropertyChangedEventHandler handler = PropertyChanged;
            if (handler != null)
            {
                handler(this, new PropertyChangedEventArgs(((MemberExpression)expression.Body).Member.Name));
            }
        }
    }
}
