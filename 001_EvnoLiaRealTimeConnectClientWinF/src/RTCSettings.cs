using EvnoLia.Security.Cryptography;
using System;
using System.Collections.Concurrent;
using System.Collections.Generic;
using System.Configuration;
using System.IO;
using System.Linq;
using System.Text.Json;
using System.Threading.Tasks;
using System.Xml;

namespace EvnoLia.RealTimeConnect.Client.WinForms
{
    /// <summary>
    /// Обеспечивает извлечение и установку параметров, которые хранятся сейчас в файле конфигурации
    /// </summary>
    public class RTCSettings
    {
        /// <summary>
        /// Handlers return a Task, but Log invokes them and does not wait for it.
        /// </summary>
        public delegate Task LogMessageHandler(string message);

        public event LogMessageHandler LogMessage;

        #region Вспомогательные поля и свойства

        /// <summary>
        /// In-memory copy of the file, keyed by the Setting enum. Getters read only this cache and
        /// never touch the disk.
        /// </summary>
        private ConcurrentDictionary<Setting, string> _xmlCache = new ConcurrentDictionary<Setting, string>();

        const string _ERROR_LOADING_SETTINGS = "Couldn't load settings from file \"{0}\": {1}";
        const string _ERROR_SAVING_SETTINGS = "Couldn't save settings to file \"{0}\": {1}";
        const string _SETTINGS_FILENAME = "RTSSettings.xml";
        const string _ROOT_NAME = "RTSSettings";

        /// <summary>
        /// Объект для синхронизации во время работы с настройками
        /// На случай вдруг попытаются сразу сохранить и попросить новые данные
        /// </summary>
        static object _settingsLock = new object();

        private string _productName;
        private readonly string _xmlFilePath;

        #endregion

        /// <summary>
        /// Конструктор с указанием названия приложения
        /// </summary>
        /// <param name="productName">Название подключения в системе (будет отображаться клиенту)</param>
        public RTCSettings(string productName)
        {
            _productName = productName;
            // One file per product name under the roaming application data folder, for example
            // ApplicationData\<productName>\RTSSettings.xml.
            _xmlFilePath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), _productName, _SETTINGS_FILENAME);
            // The cache is filled once here. Later changes to the file by other processes are not
            // seen until a new instance is created.
            LoadSettings();
        }

        #region Работа с конфигурацией

        /// <summary>
        /// Передать сообщение подписчикам события <see cref="LogMessage"/>
        /// </summary>
        /// <param name="message"></param>
        private void Log(string message)
        {
            LogMessage?.Invoke(message);
        }

        /// <summary>
        /// Попытаться загрузить файл конфигурации в XML-документ
        /// </summary>
        /// <returns></returns>
        private XmlDocument GetXml()
        {
            XmlDocument doc = new XmlDocument();

            // A missing file is not an error. The document stays empty and every setting falls
            // back to its default. A load failure is only logged.
            try
            {
                lock (_settingsLock)
                {
                    if (File.Exists(_xmlFilePath))
                        doc.Load(_xmlFilePath);
                }
            }
            catch (Exception ex)
            {
                Log(string.Format(_ERROR_LOADING_SETTINGS, _xmlFilePath, ex.ToString()));
            }

            return doc;
        }

        /// <summary>
        /// Попытаться сохранить XML-документ в файл конфигурации
        /// </summary>
        /// <param name="doc"></param>
        private void SaveXml(XmlDocument doc)
        {
            // Save failures are only logged, so the cache can hold values that never reached the
            // disk.
            try
            {
                lock (_settingsLock)
                {
                    Directory.CreateDirectory(Path.GetDirectoryName(_xmlFilePath));
                    doc.Save(_xmlFilePath);
                }
            }
            catch (Exception ex)
            {
                Log(string.Format(_ERROR_SAVING_SETTINGS, _xmlFilePath, ex.ToString()));
            }
        }

        /// <summary>
        /// Получить корневую ноду документа, или создать её, если её нет
        /// </summary>
        /// <param name="doc"></param>
        /// <returns></returns>
        private XmlNode GetXmlRoot(XmlDocument doc)
        {
            XmlNode root = doc.SelectSingleNode(_ROOT_NAME);

            // The new element is not attached to the document. Its child list is empty, so loading
            // yields no settings.
            if (root == null)
                root = doc.CreateElement(_ROOT_NAME);

            return root;
        }

        /// <summary>
        /// Загрузить кэш из файла в памяти
        /// </summary>
        private void LoadSettings()
        {
            XmlDocument doc = GetXml();
            XmlNode root = GetXmlRoot(doc);

            // Clear before refilling so that repeated loads do not keep keys that are gone from
            // the file.
            _xmlCache.Clear();
            foreach (XmlNode node in root.ChildNodes)
            {
                // Elements whose names do not match a Setting member are skipped. TryAdd keeps the
                // first of any duplicate elements.
                if (Enum.TryParse(node.Name, out Setting key))
                    _xmlCache.TryAdd(key, node.InnerText);
            }
        }

        /// <summary>
        /// Сохранить кэш в файл
        /// </summary>
        private void SaveSettings()
        {
            // The whole file is rebuilt from the cache on each save, so unknown elements read from
            // the old file are dropped.
            XmlDocument doc = new XmlDocument();
            XmlElement root = doc.CreateElement(_ROOT_NAME);

            doc.AppendChild(root);

            foreach (var node in _xmlCache)
            {
                XmlElement element = doc.CreateElement(node.Key.ToString());
                element.InnerText = node.Value;

                root.AppendChild(element);
            }

            SaveXml(doc);
        }
        #endregion

        /// <summary>
        /// Получить строку, хранящуюся в файле конфигурации
        /// </summary>
        /// <param name="key">Ключ параметра</param>
        /// <param name="defaultValue">Значение параметра по умолчанию</param>
        /// <returns></returns>
        public string GetString(Setting key, string defaultValue = null)
        {
            return _xmlCache.TryGetValue(key, out string value) ? value : defaultValue;
        }

        /// <summary>
        /// Сохранить строку в файл конфигурации
        /// </summary>
        /// <param name="key">Ключ параметра</param>
        /// <param name="value">Значение параметра</param>
        public void SetString(Setting key, string value)
        {
            // Write the cache first, then persist. The new value stays in memory even if the save
            // fails.
            _xmlCache.AddOrUpdate(key, value, (k, oldValue) => value);
            SaveSettings();
        }

        /// <summary>
        /// Получить логическое значение, хранящееся в файле конфигурации
        /// </summary>
        /// <param name="key">Ключ параметра</param>
        /// <param name="defaultValue">Значение параметра по умолчанию</param>
        /// <returns></returns>
        public bool GetBool(Setting key, bool defaultValue = false)
        {
            string stringValue = GetString(key);

            // A missing or unparsable value gives the default. bool.TryParse accepts "True" or
            // "False" in any case, which matches what SetBool writes.
            return bool.TryParse(stringValue, out bool value) ? value : defaultValue;
        }

        /// <summary>
        /// Сохранить булево значение в файл конфигурации
        /// </summary>
        /// <param name="key">Ключ параметра</param>
        /// <param name="value">Значение параметра</param>
        public void SetBool(Setting key, bool value)
        {
            // bool.ToString writes "True" or "False".
            SetString(key, value.ToString());
        }

        /// <summary>
        /// Получить целое число, хранящееся в файле конфигурации
        /// </summary>
        /// <param name="key">Ключ параметра</param>
        /// <param name="defaultValue">Значение параметра по умолчанию</param>
        /// <returns></returns>
        public int GetInt(Setting key, int defaultValue = 0)
        {
            string stringValue = GetString(key);

            // int.TryParse uses the current culture, and so does SetInt when it writes the value.
            return int.TryParse(stringValue, out int value) ? value : defaultValue;
        }

        /// <summary>
        /// Сохранить целое число в файл конфигурации
        /// </summary>
        /// <param name="key">Ключ параметра</param>
        /// <param name="value">Значение параметра</param>
        public void SetInt(Setting key, int value)
        {
            SetString(key, value.ToString());
        }

        /// <summary>
        /// Values are stored as JSON arrays in the element text, for example [1,2,3].
        /// </summary>
        public IEnumerable<T> GetCollection<T>(Setting key, IEnumerable<T> defaultValue = null)
        {
            var strValue = GetString(key);

            // An empty value, or JSON that fails to parse, returns defaultValue. Parse errors are
            // swallowed without logging.
            if (!string.IsNullOrEmpty(strValue))
                try
                {
                    return (IEnumerable<T>)JsonSerializer.Deserialize(strValue, typeof(IEnumerable<T>));
                }
                catch
                {
                }

            return defaultValue;
        }

        public void SetCollection<T>(Setting key, IEnumerable<T> value)
        {
            // Each call rewrites the whole settings file, as SetString does.
            var strValue = JsonSerializer.Serialize(value);
            SetString(key, strValue);
        }
    }
}
