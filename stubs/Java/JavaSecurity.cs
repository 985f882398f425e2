// Stand-in for java.security, javax.crypto, sun.misc's BASE64 coder and commons-codec's Base64: the
// members that 001_com calls. MD5 and random numbers come from .NET; "DESede" hands on to BouncyCastle,
// because .NET refuses the all-zero key of BW3DCrypt as a weak key and Java does not.
using System;
using Org.BouncyCastle.Crypto;
using Org.BouncyCastle.Crypto.Engines;
using Org.BouncyCastle.Crypto.Modes;
using Org.BouncyCastle.Crypto.Paddings;
using Org.BouncyCastle.Crypto.Parameters;

namespace java.security
{
	public class GeneralSecurityException : java.lang.Exception
	{
		public GeneralSecurityException(string message) : base(message) { }
	}

	public class NoSuchAlgorithmException : GeneralSecurityException
	{
		public NoSuchAlgorithmException(string message) : base(message) { }
	}

	public class InvalidKeyException : GeneralSecurityException
	{
		public InvalidKeyException(string message) : base(message) { }
	}

	public interface Key
	{
		byte[] getEncoded();
	}

	public sealed class MessageDigest : java.lang.Object
	{
		private readonly Func<System.Security.Cryptography.HashAlgorithm> create;

		private MessageDigest(Func<System.Security.Cryptography.HashAlgorithm> create) { this.create = create; }

		public static MessageDigest getInstance(string algorithm)
		{
			switch (algorithm.ToUpperInvariant())
			{
				case "MD5": return new MessageDigest(System.Security.Cryptography.MD5.Create);
				// Only MD5 is known to this stub. Java's standard providers also give SHA-1 and
				// SHA-256, which throw NoSuchAlgorithmException here.
				default: throw new NoSuchAlgorithmException(algorithm + " MessageDigest not available");
			}
		}

		public byte[] digest(byte[] input)
		{
			using (var h = create()) return h.ComputeHash(input);
		}
	}

	public class SecureRandom : java.lang.Object
	{
		private static readonly System.Security.Cryptography.RandomNumberGenerator rng = System.Security.Cryptography.RandomNumberGenerator.Create();

		public int nextInt(int bound)
		{
			if (bound <= 0) throw new java.lang.IllegalArgumentException("bound must be positive");
			var bytes = new byte[4];
			lock (rng) rng.GetBytes(bytes);
			return (int)(BitConverter.ToUInt32(bytes, 0) % (uint)bound);
		}
	}
}

namespace java.security.spec
{
	public interface KeySpec { }

	public interface AlgorithmParameterSpec { }

	public class InvalidKeySpecException : java.security.GeneralSecurityException
	{
		public InvalidKeySpecException(string message) : base(message) { }
	}
}

namespace javax.crypto
{
	public class NoSuchPaddingException : java.security.GeneralSecurityException
	{
		public NoSuchPaddingException(string message) : base(message) { }
	}

	public class IllegalBlockSizeException : java.security.GeneralSecurityException
	{
		public IllegalBlockSizeException(string message) : base(message) { }
	}

	public class BadPaddingException : java.security.GeneralSecurityException
	{
		public BadPaddingException(string message) : base(message) { }
	}

	public interface SecretKey : java.security.Key { }

	internal sealed class DESedeKey : java.lang.Object, SecretKey
	{
		private readonly byte[] key;
		public DESedeKey(byte[] key) { this.key = (byte[])key.Clone(); }
		public byte[] getEncoded() => (byte[])key.Clone();
	}

	public sealed class SecretKeyFactory : java.lang.Object
	{
		private SecretKeyFactory() { }

		public static SecretKeyFactory getInstance(string algorithm)
		{
			if (!string.Equals(algorithm, "DESede", StringComparison.OrdinalIgnoreCase))
				throw new java.security.NoSuchAlgorithmException(algorithm + " SecretKeyFactory not available");
			return new SecretKeyFactory();
		}

		public SecretKey generateSecret(java.security.spec.KeySpec spec)
		{
			if (!(spec is spec.DESedeKeySpec des)) throw new java.security.spec.InvalidKeySpecException("Inappropriate key specification");
			return new DESedeKey(des.getKey());
		}
	}

	/// <summary>DESede ("DESede" alone means ECB with PKCS5 padding, as in Java), in ECB or CBC mode.</summary>
	public sealed class Cipher : java.lang.Object
	{
		public const int ENCRYPT_MODE = 1;
		public const int DECRYPT_MODE = 2;

		private readonly bool cbc;
		private PaddedBufferedBlockCipher cipher;

		private Cipher(bool cbc) { this.cbc = cbc; }

		public static Cipher getInstance(string transformation)
		{
			string[] parts = transformation.Split('/');
			if (!string.Equals(parts[0], "DESede", StringComparison.OrdinalIgnoreCase))
				throw new java.security.NoSuchAlgorithmException("Cannot find any provider supporting " + transformation);
			string mode = parts.Length > 1 ? parts[1].ToUpperInvariant() : "ECB";
			string padding = parts.Length > 2 ? parts[2].ToUpperInvariant() : "PKCS5PADDING";
			// Only ECB and CBC are taken here. Java's SunJCE provider also offers other DESede
			// modes, such as CFB and OFB.
			if (mode != "ECB" && mode != "CBC")
				throw new java.security.NoSuchAlgorithmException("Cannot find any provider supporting " + transformation);
			// Only PKCS5Padding is accepted, where Java also takes NoPadding.
			if (padding != "PKCS5PADDING")
				throw new NoSuchPaddingException("Unsupported padding " + parts[2]);
			return new Cipher(mode == "CBC");
		}

		/// <summary>
		/// The provider name is ignored. Java looks it up and throws NoSuchProviderException when
		/// no such provider is installed.
		/// </summary>
		public static Cipher getInstance(string transformation, string provider) => getInstance(transformation);

		public void init(int opmode, java.security.Key key) => init(opmode, key, null);

		public void init(int opmode, java.security.Key key, java.security.spec.AlgorithmParameterSpec @params)
		{
			byte[] k = key.getEncoded();
			if (k.Length != 24 && k.Length != 16) throw new java.security.InvalidKeyException("Invalid key length: " + k.Length + " bytes");
			ICipherParameters p = new KeyParameter(k);
			if (cbc)
			{
				// Without an IvParameterSpec this throws in both directions. Java throws only when
				// decrypting; when encrypting, it makes up a random IV.
				if (!(@params is spec.IvParameterSpec iv)) throw new java.security.InvalidKeyException("Parameters missing");
				p = new ParametersWithIV(p, iv.getIV());
				cipher = new PaddedBufferedBlockCipher(new CbcBlockCipher(new DesEdeEngine()), new Pkcs7Padding());
			}
			else
			{
				cipher = new PaddedBufferedBlockCipher(new DesEdeEngine(), new Pkcs7Padding());
			}
			try
			{
				cipher.Init(opmode == ENCRYPT_MODE, p);
			}
			catch (ArgumentException e)
			{
				throw new java.security.InvalidKeyException(e.Message);
			}
		}

		public byte[] doFinal(byte[] input)
		{
			try
			{
				// Before init the field is null, so this throws NullReferenceException where Java
				// throws IllegalStateException.
				return cipher.DoFinal(input);
			}
			catch (InvalidCipherTextException e)
			{
				throw new BadPaddingException(e.Message);
			}
			catch (DataLengthException e)
			{
				throw new IllegalBlockSizeException(e.Message);
			}
		}
	}
}

namespace javax.crypto.spec
{
	public class DESedeKeySpec : java.lang.Object, java.security.spec.KeySpec
	{
		private readonly byte[] key = new byte[24];

		public DESedeKeySpec(byte[] key)
		{
			if (key.Length < 24) throw new java.security.InvalidKeyException("Wrong key size");
			Array.Copy(key, this.key, 24);
		}

		public byte[] getKey() => (byte[])key.Clone();
	}

	public class IvParameterSpec : java.lang.Object, java.security.spec.AlgorithmParameterSpec
	{
		private readonly byte[] iv;

		public IvParameterSpec(byte[] iv) { this.iv = (byte[])iv.Clone(); }

		public byte[] getIV() => (byte[])iv.Clone();
	}
}

namespace sun.misc
{
	/// <summary>Base64 with a line break after every 76 characters, as the JDK's encoder writes.</summary>
	public class BASE64Encoder : java.lang.Object
	{
		public string encode(byte[] data)
		{
			string s = Convert.ToBase64String(data);
			var sb = new System.Text.StringBuilder();
			for (int i = 0; i < s.Length; i += 76)
			{
				if (i > 0) sb.Append('\n');
				sb.Append(s, i, Math.Min(76, s.Length - i));
			}
			return sb.ToString();
		}
	}

	public class BASE64Decoder : java.lang.Object
	{
		public byte[] decodeBuffer(string s)
		{
			try
			{
				return Convert.FromBase64String(s.Replace("\r", "").Replace("\n", ""));
			}
			catch (FormatException e)
			{
				throw new java.io.IOException(e.Message);
			}
		}
	}
}

namespace org.apache.commons.codec.binary
{
	public class Base64 : java.lang.Object
	{
		public static byte[] encodeBase64(byte[] data) => System.Text.Encoding.ASCII.GetBytes(Convert.ToBase64String(data));

		public static string encodeBase64String(byte[] data) => Convert.ToBase64String(data);

		/// <summary>Lenient, as commons-codec is: characters outside the alphabet are skipped, and a
		/// trailing partial group gives the whole bytes it holds.</summary>
		public static byte[] decodeBase64(byte[] data)
		{
			const string alphabet = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/";
			var output = new System.Collections.Generic.List<byte>();
			int buffer = 0, bits = 0;
			foreach (byte b in data)
			{
				char c = (char)b;
				if (c == '=') break;
				int v = c == '-' ? 62 : c == '_' ? 63 : alphabet.IndexOf(c);
				if (v < 0) continue;
				buffer = (buffer << 6) | v;
				bits += 6;
				if (bits >= 8)
				{
					bits -= 8;
					output.Add((byte)(buffer >> bits));
					buffer &= (1 << bits) - 1;
				}
			}
			return output.ToArray();
		}
	}
}
