namespace org.apache.commons.codec
{
    /**
     * Decodes a String into a String.
     *
     * @version $Revision: 1096048 $ $Date: 2011-04-21 04:58:21 +0200 (Thu, 21 Apr 2011) $
     */

    public interface StringDecoder : Decoder {

        /**
         * Decodes a String and returns a String.
         *
         * @param string the String to decode
         * @return the encoded String
         * @throws DecoderException thrown if there is an error condition during the encoding process.
         */
        string decode(string @string);

    }
}
