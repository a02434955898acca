/*
 * Exposes the server logon user name and password as registry-backed settings. Each is loaded from
 * the registry on first read, and edits are recorded in ModifiedAttributes for the base class to
 * persist. Both are hidden from the property grid, so MainForm edits them through its own text
 * boxes.
 */
using System.ComponentModel;
using Galtarix.Transformation.Shared.Configuration;
using Galtarix.Transformation.Shared.Registry;
using Galtarix.Shared;

namespace ServiceConfiguration
{
    #region Configuration

    internal class Configuration : Galtarix.Transformation.Shared.Configuration.Configuration
    {
        /// <summary>
        /// Passed to both Encrypt and Decrypt, so a value written with it can only be read back
        /// with the same key.
        /// </summary>
        private const string SecurityKey = @"<security-key>";
        private string _userName;
        private string _password;

        [RegistryValue(eRegistryRoot.HklmWin64,
            @"SOFTWARE\Galtarix\Transformation\4.0\Server",
            "Username", DefaultValue = "")]
        [Browsable(false)]
        public string UserName
        {
            get
            {
                // Loads from the registry once; later reads return the cached value until the
                // setter replaces it.
                return _userName ?? (_userName = RegistryAccessor.Instance.GetValue(() => UserName));
            }
            set
            {
                if (value == _userName)
                    return;

                _userName = value;
                // Keyed by the property's registry attribute, so repeated edits overwrite one
                // pending entry instead of adding more.
                ModifiedAttributes[RegistryValueAttribute.GetAttribute(() => UserName)] = value;
                OnPropertyChanged(() => UserName);
            }
        }

        [Browsable(false)]
        [RegistryValue(eRegistryRoot.HklmWin64,
            @"SOFTWARE\Galtarix\Transformation\4.0\Server",
            "PasswordAC", DefaultValue = "")]
        public string Password
        {
            get
            {
                // _password holds the encrypted form; each read decrypts a copy and leaves the
                // cache untouched.
                if (_password == null)
                {
                    _password = RegistryAccessor.Instance.GetValue(() => Password);
                }

                string error = MainForm_lng.DecryptionFailed;
                string uCryptedPassword = _password;
                modEncryption.Decrypt(ref uCryptedPassword, SecurityKey, ref error);
                return uCryptedPassword;
            }
            set
            {
                string error = MainForm_lng.EncryptionFailed;
                string cryptedPassword = value;
                modEncryption.Encrypt(ref cryptedPassword, SecurityKey, 0, ref error);
                // Compares encrypted forms, so re-entering the same password is not marked
                // modified.
                if (cryptedPassword == _password)
                    return;

                _password = cryptedPassword;
                ModifiedAttributes[RegistryValueAttribute.GetAttribute(() => Password)] = cryptedPassword;
                OnPropertyChanged(() => Password);
            }
        }
    }

    #endregion Configuration
}
