/*
 * Encrypts and decrypts strings with Triple DES ("DESede") and carries the ciphertext as Base64
 * text. Both public methods first call generateKey, which builds the key once from the secret
 * array and caches it in a static field. After that, each call creates its own Cipher. Listed
 * failures in either direction are printed and swallowed, so callers get an empty string instead
 * of an exception. main runs one round trip of a fixed word and prints both results.
 */
using System;
using javax.crypto;
using javax.crypto.spec;
using java.lang;
using java.security;
using sun.misc;

namespace com.bridator.util.crypto
{
    public class BW3DCrypt : global::java.lang.Object
    {
        /// <summary>
        /// These 24 bytes are the key material passed to DESedeKeySpec, which needs at least 24
        /// bytes. Changing the array after the first encrypt or decrypt has no effect, because the
        /// built key is cached.
        /// </summary>
        public static byte[] secret = new byte[] {
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0)),
                ((byte)(0))};

        /// <summary>
        /// Built on first use by generateKey. It stays null if building the key failed, and every
        /// later call tries again.
        /// </summary>
        private static global::java.security.Key key;

        /// <summary>
        /// Reverses encrypt: Base64 text is decoded to bytes, decrypted with the cached key, and
        /// turned back into a string with the platform default charset.
        /// </summary>
        public static string decrypt(string cipherTextB64)
		{
            // The key has to exist before cipher.init. Once it is cached, this call does nothing.
            generateKey();
            // Returned as is when any step fails. A decrypted empty string also gives "", so the
            // result alone does not show whether decryption succeeded.
            string strToReturn = "";
            try
            {
                Cipher cipher = Cipher.getInstance("DESede");
                BASE64Decoder decoder = new BASE64Decoder();
                // decodeBuffer is what can throw the IOException caught below.
                byte[] encrypted = decoder.decodeBuffer(cipherTextB64);
                cipher.init(Cipher.DECRYPT_MODE, key);
                // A wrong key or changed ciphertext usually shows up here as BadPaddingException.
                // Input whose length is not a multiple of the 8-byte block shows up as
                // IllegalBlockSizeException.
                byte[] plainText = cipher.doFinal(encrypted);
                // Uses the platform default charset, matching getBytes in encrypt, so both sides
                // must run with the same default.
                strToReturn = global::java.lang.String.newhelper(plainText);
            }
            catch (NoSuchAlgorithmException ex)
            {
                ex.printStackTrace();
            }
            catch (NoSuchPaddingException ex)
            {
                ex.printStackTrace();
            }
            catch (global::java.security.InvalidKeyException ex)
            {
                ex.printStackTrace();
            }
            catch (IllegalBlockSizeException ex)
            {
                ex.printStackTrace();
            }
            catch (BadPaddingException ex)
            {
                ex.printStackTrace();
            }
            catch (global::java.io.IOException ex)
            {
                ex.printStackTrace();
            }
            return strToReturn;
        }

        /// <summary>
        /// Turns the text into bytes with the platform default charset, encrypts them, and
        /// Base64-encodes the result. Example with the usual padding: "marlow" is 6 bytes, which
        /// pads to one 8-byte block, and 8 bytes become 12 Base64 characters.
        /// </summary>
        public static string encrypt(string clearText)
		{
            generateKey();
            string encryptedString = "";
            try
            {
                Cipher cipher = Cipher.getInstance("DESede");
                cipher.init(Cipher.ENCRYPT_MODE, key);
                byte[] plainText = global::java.lang.String.instancehelper_getBytes(clearText);
                byte[] encrypted = cipher.doFinal(plainText);
                BASE64Encoder encoder = new BASE64Encoder();
                // BASE64Encoder can break long output into lines; decodeBuffer in decrypt accepts
                // those line breaks.
                encryptedString = encoder.encode(encrypted);
            }
            catch (NoSuchAlgorithmException ex)
            {
                ex.printStackTrace();
            }
            catch (global::java.security.InvalidKeyException ex)
            {
                ex.printStackTrace();
            }
            catch (NoSuchPaddingException ex)
            {
                ex.printStackTrace();
            }
            catch (IllegalBlockSizeException ex)
            {
                ex.printStackTrace();
            }
            catch (BadPaddingException ex)
            {
                ex.printStackTrace();
            }
            return encryptedString;
        }

        /// <summary>
        /// Builds the key only while the cached field is null. On a failure it prints the trace and
        /// leaves the key null.
        /// </summary>
        private static void generateKey()
		{
            try
            {
                if (key == null)
                {
                    global::javax.crypto.SecretKeyFactory skf = global::javax.crypto.SecretKeyFactory.getInstance("DESede");
                    lock (skf)
                    {
                        key = skf.generateSecret(new global::javax.crypto.spec.DESedeKeySpec(secret));
                    }
                }
            }
            catch (NoSuchAlgorithmException ex)
            {
                ex.printStackTrace();
            }
            catch (global::java.security.InvalidKeyException ex)
            {
                ex.printStackTrace();
            }
            catch (global::java.security.spec.InvalidKeySpecException ex)
            {
                ex.printStackTrace();
            }
        }

        public BW3DCrypt() {
		}

        /// <summary>
        /// Encrypts a fixed word, then prints both the Base64 ciphertext and the text decrypted
        /// from it, which should match the input.
        /// </summary>
        public static void main(string[] args) {
            string encrptadoString = encrypt("marlow");
            java.lang.System.@out.println(encrptadoString);
            java.lang.System.@out.println(decrypt(encrptadoString));
        }
    }
}
