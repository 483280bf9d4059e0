/*
 * Keeps a per-user marker id in a file inside a product-named folder under the roaming application
 * data directory. The constructor creates that folder if it is absent and fixes the file path.
 * GetOrSetMarkerId returns the file's contents with surrounding whitespace trimmed. When the file
 * does not exist, it writes a new GUID to the file and returns that.
 */
using System;
using System.IO;
using EvnoLia.Security.Cryptography;

namespace EvnoLia.RealTimeConnect.Client.WinForms;

public class LocalUserMarkerIdProvider
{
	private const string _FILE_NAME = ".marker-id";

	private readonly string _filePath;

	public LocalUserMarkerIdProvider(string productName)
	{
		string productPath = GetProductPath(productName);
		if (!Directory.Exists(productPath))
		{
			Directory.CreateDirectory(productPath);
		}
		_filePath = Path.Combine(productPath, _FILE_NAME);
	}

	private string GetProductPath(string productName)
	{
		// SpecialFolderOption.Create makes the application data folder itself if it does not yet
		// exist.
		return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData, Environment.SpecialFolderOption.Create), productName);
	}

	public string GetOrSetMarkerId()
	{
		return GetExisting() ?? Set($"{Guid.NewGuid()}");
	}

	private string GetExisting()
	{
		if (!File.Exists(_filePath))
		{
			return null;
		}
		return File.ReadAllText(_filePath).Trim(' ', '\t', '\r', '\n');
	}

	private string Set(string value)
	{
		File.WriteAllText(_filePath, value);
		return value;
	}
}
