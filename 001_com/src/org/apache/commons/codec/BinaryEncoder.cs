namespace org.apache.commons.codec
{

    /**
     * Encodes binary byte arrays (simple wrapper interface).
     * This interface is separate from the other encoders only because
     * of byte[] being Object in Java.
     *
     * @version $Revision: 1096059 $ $Date: 2011-04-21 05:21:43 +0200 (Thu, 21 Apr 2011) $
     */

    public interface BinaryEncoder : Encoder {

        /**
         * Encodes the given array of bytes.
         *
         * @param array an array of bytes
         * @return an array of encoded bytes
         * @throws EncoderException if an error occurs
         */
        byte[] encode(byte[] array);

    }
}
