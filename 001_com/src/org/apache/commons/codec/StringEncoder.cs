namespace org.apache.commons.codec
{
    /**
     * Encodes Strings into a String.
     *
     * @version $Revision: 1096048 $ $Date: 2011-04-21 04:58:21 +0200 (Thu, 21 Apr 2011) $
     */

    public interface StringEncoder : Encoder {

        /**
         * Encodes a string into its encoded form.
         *
         * @param string the String to encode
         * @return the encoded string
         * @throws EncoderException thrown if there is an error condition during the encoding process.
         */
        string encode(string @string);

    }
}
