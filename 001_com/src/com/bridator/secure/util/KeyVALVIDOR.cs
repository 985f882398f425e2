/*
 * Derives a two-key Triple-DES key from a hex string g and the exponent a*b, then encrypts and
 * decrypts strings with DESede/CBC/PKCS5Padding and Base64 text. Both constructors set the fields
 * and then call generate(), which builds key and iv. The setters change a, b and g without calling
 * generate(), so the key stays the one built at construction. toString exposes only a and b.
 */
using System;
using System.Runtime.Serialization;
using IKVM.Runtime;
using IKVM.Attributes;
using System.Runtime.CompilerServices;
using System.Security;
using ikvm.@internal;

namespace com.bridator.secure.util
{
	[Serializable]
	[Implements(new string[] { "java.io.Serializable" })]
	public class KeyVALVIDOR : java.lang.Object, ISerializable, java.io.Serializable.__Interface
	{
		private int a;
		private int b;
		private string g;
		private java.security.spec.KeySpec keySpec;
		private javax.crypto.SecretKey key;
		private javax.crypto.spec.IvParameterSpec iv;

		[LineNumberTable(new byte[] { 
			23, 98, 98, 117, 151, 118, 103, 108, 111, 107, 
			108, 152, 109, 123, 191, 16, 2, 98, 135
		})]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[Throws(new string[] { "org.jpos.iso.ISOException" })]
		private void generate()
		{
			// g is left-padded with zeros to 16 hex digits and parsed, so "ffffffff" becomes
			// "00000000ffffffff", which is 4294967295; this step sits outside the try, so parse
			// errors propagate.
			long c = java.lang.Long.parseLong(org.jpos.iso.ISOUtil.zeropad(this.g, 16), 16);  
            // The power is computed as a double, so large results are rounded; a result that
            // overflows to infinity makes BigDecimal.valueOf throw inside the try, leaving key and
            // iv unset.
            double d = java.lang.Math.pow((double)c, (double)(this.a * this.b));  
            try
            {
				// The plain decimal digits are zero-padded to 256 characters before hashing.
				string str = org.jpos.iso.ISOUtil.zeropad(java.math.BigDecimal.valueOf(d).toPlainString(), 256);  
				byte[] bytes = java.lang.String.instancehelper_getBytes(str);  
				java.security.MessageDigest md5 = java.security.MessageDigest.getInstance("md5");  
				// The padded digit string is decoded as Base64, and the decoded bytes are hashed
				// with MD5 to 16 bytes.
				byte[] keyBytes = md5.digest(org.apache.commons.codec.binary.Base64.decodeBase64(bytes));  
				// The copy to 24 bytes zero-fills bytes 16–23, and the loop below then fills them
				// with bytes 0–7, giving the K1|K2|K1 layout.
				byte[] finalKeyBytes = java.util.Arrays.copyOf(keyBytes, 24);  

				int k = 0;
				for (int l = 16; k < 8; ++k, ++l)
				{
					finalKeyBytes[l] = finalKeyBytes[k];
				}
				this.keySpec = new javax.crypto.spec.DESedeKeySpec(finalKeyBytes);  
                this.key = javax.crypto.SecretKeyFactory.getInstance("DESede").generateSecret(keySpec);  
                // The IV is the bytes of g; CBC mode needs 8 bytes, so a g of another length makes
                // cipher.init fail in encrypt and decrypt, which then return null.
                this.iv = new javax.crypto.spec.IvParameterSpec(java.lang.String.instancehelper_getBytes(this.g));
            }
			catch (System.Exception exception)
			{
				java.lang.Exception e = ByteCodeHelper.MapException<java.lang.Exception>(exception, ByteCodeHelper.MapFlags.None);
				if (e == null)
				{
					throw;
				}
				java.lang.Throwable.instancehelper_printStackTrace(e);
			}
		}

		[LineNumberTable(new byte[] { 8, 232, 33, 103, 103, 231, 94, 103, 103, 124, 102 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[Throws(new string[] { "org.jpos.iso.ISOException" })]
		public KeyVALVIDOR(string g, int a)
		{
			this.a = 0;  
            this.b = 0;  
            this.g = null;
			this.g = g;
			this.a = a;
			// nextInt(5) yields 0–4, so b is between 1 and 5.
			this.b = 1 + new java.security.SecureRandom().nextInt(5);
			this.generate();  
		}

		[LineNumberTable(new byte[] { 54, 112, 147, 99, 191, 4, 114, 99, 100, 124, 166, 172, 169, 127, 18, 98, 135 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public virtual string encrypt(string value)
		{
			try
			{
				javax.crypto.Cipher cipher = javax.crypto.Cipher.getInstance("DESede/CBC/PKCS5Padding", "SunJCE");
				cipher.init(javax.crypto.Cipher.ENCRYPT_MODE, this.key, this.iv);
				// The null check runs after the cipher is set up, so a null value still returns
				// null.
				if (value == null)
				{
					return null;
				}
				// Pads with spaces to a multiple of 8 characters, so a length of 13 gives i = 5
				// and gets 3 spaces, for 16; PKCS5 then adds its own block.
				int i = java.lang.String.instancehelper_length(value) % 8;
				if (i != 0)
				{
					while (i < 8)
					{
						value = new java.lang.StringBuilder().append(value).append(" ").toString();
						i++;
					}
				}
				byte[] bytes = java.lang.String.instancehelper_getBytes(value, "UTF8");
				byte[] bytes2 = cipher.doFinal(bytes);
				string result2 = java.lang.String.newhelper(org.apache.commons.codec.binary.Base64.encodeBase64(bytes2), "UTF-8");	
				return result2;
			}
			catch (System.Exception exception)
			{
				java.lang.Exception ex = ByteCodeHelper.MapException<java.lang.Exception>(exception, ByteCodeHelper.MapFlags.None);
				if (ex == null)
				{
					throw;
				}
				java.lang.Throwable.instancehelper_printStackTrace(ex);
			}
			return null;
		}

		[LineNumberTable(new byte[] { 82, 130, 112, 147, 99, 223, 1, 172, 104, 141, 127, 8, 98, 135 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public virtual string decrypt(string value)
		{
			try
			{
				javax.crypto.Cipher cipher = javax.crypto.Cipher.getInstance("DESede/CBC/PKCS5Padding", "SunJCE");  
                cipher.init(javax.crypto.Cipher.DECRYPT_MODE, this.key, this.iv);  
                if (value == null)
				{
					return null;
				}
				// The Base64 text is read as bytes in the platform's default charset.
				byte[] bytes = org.apache.commons.codec.binary.Base64.decodeBase64(java.lang.String.instancehelper_getBytes(value));  
                byte[] output = cipher.doFinal(bytes);  
                string result2 = java.lang.String.newhelper(output, "UTF8");
				// Trailing spaces are stripped, which removes the padding added in encrypt and
				// also any spaces the original text ended with.
				string result = org.jpos.iso.ISOUtil.unPadRight(result2, ' ');
				return result;
			}
			catch (System.Exception exception)
			{
				java.lang.Exception ex = ByteCodeHelper.MapException<java.lang.Exception>(exception, ByteCodeHelper.MapFlags.None);
				if (ex == null)
				{
					throw;
				}
				java.lang.Throwable.instancehelper_printStackTrace(ex);
			}
			return null;
		}

		public virtual int getA()
		{
			return this.a;
		}

		public virtual void setA(int a)
		{
			this.a = a;
		}

		public virtual int getB()
		{
			return this.b;
		}

		public virtual void setB(int b)
		{
			this.b = b;
		}

		public virtual string getG()
		{
			return this.g;
		}

		public virtual void setG(string g)
		{
			this.g = g;
		}

		[LineNumberTable(new byte[] { 15, 232, 26, 103, 103, 231, 101, 103, 103, 103, 102 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[Throws(new string[] { "org.jpos.iso.ISOException" })]
		public KeyVALVIDOR(string g, int a, int b)
		{
			this.a = 0;
			this.b = 0;
			this.g = null;
			this.a = a;
			this.b = b;
			this.g = g;
			this.generate();
		}

		[LineNumberTable(new byte[] { 45, 159, 2, 108, 107, 113 })]
		[MethodImpl(MethodImplOptions.NoInlining)]
		[Throws(new string[] { "org.jpos.iso.ISOException" })]
		public static void main(string[] args)
		{
			KeyVALVIDOR keyVALVIDOR = new KeyVALVIDOR("ffffffff", 1 + new java.security.SecureRandom().nextInt(5));
			string text = keyVALVIDOR.encrypt("{user:8015, password:<password>, hwid:ffffff677777}");
			java.lang.System.@out.println(text);
			java.lang.System.@out.println(keyVALVIDOR.decrypt(text));
		}

		[LineNumberTable(156)]
		[MethodImpl(MethodImplOptions.NoInlining)]
		public override string toString()
		{
			// For a = 3 and b = 2 this returns "3-2".
			return new java.lang.StringBuilder().append(this.a).append("-").append(this.b).toString();  
		}

		[HideFromJava]
		[SecurityCritical]
		protected virtual void GetObjectData(SerializationInfo info, StreamingContext context)
		{
			// .NET serialization is routed through the Java serialization of this object's fields.
			Serialization.writeObject(this, info);
		}

		void ISerializable.GetObjectData(SerializationInfo p0, StreamingContext p1)
		{
			this.GetObjectData(p0, p1);
		}

		[HideFromJava]
		public static implicit operator java.io.Serializable(KeyVALVIDOR source)
		{
			java.io.Serializable serializable;
			serializable.__n419d09ce27d40ccf8a2fb2a7 = source;
			return serializable;
		}

		[HideFromJava]
		protected KeyVALVIDOR(SerializationInfo info, StreamingContext context)
		{
			// Restores the fields through Java deserialization without calling generate().
			Serialization.readObject(this, info);
		}
	}
}
