namespace org.apache.commons.codec
{
    /**
     * Decodes binary byte arrays (simple wrapper interface).
     * This interface is separate from the other decoders only because
     * of byte[] being Object in Java.
     *
     * @version $Revision: 1096048 $ $Date: 2011-04-21 04:58:21 +0200 (Thu, 21 Apr 2011) $
     */

    public interface BinaryDecoder : Decoder {

        /**
         * Decodes the given array of bytes.
         *
         * @param array an array of encoded bytes
         * @return an array of decoded bytes
         * @throws DecoderException if an error occurs
         */
        byte[] decode(byte[] array);

    }
}
