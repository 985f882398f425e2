namespace org.codehaus.jackson
{
    /**
     * Representation of a format-specific "raw" schema, separate from
     * JSON schema implementation.
     *
     * @version 1.5.5
     */

    public interface FormatSchema
    {
        /**
         * Identifier for type of schema used; should match data format name,
         * since schema is usually passed to {@link ObjectCodec} that
         * handles data formats that matches it.
         *<p>
         * For example, value returned by {@link org.codehaus.jackson.smile.SmileSchema} must
         * match {@link org.codehaus.jackson.smile.SmileFactory}'s returned value, since
         * {@link org.codehaus.jackson.map.ObjectMapper} uses format name as the primary
         * hashing key for looking up appropriate factory when <code>SmileSchema</code>
         * is passed to it.
         */
        string getSchemaType();
    }
}
