/*
 * Keeps one process-wide table of objects stored under string names. Every static method reaches
 * the same Hashtable through getInstance and getMap, so registering, looking up and removing by
 * name share one state across all callers. get turns a missing name into a NotFoundException
 * instead of returning null. dump writes each current name with the runtime class of its object as
 * indented XML-like lines.
 */
namespace org.jpos.util {
    using System;
    
    
    public class NameRegistrar : global::java.lang.Object, global::org.jpos.util.Loggeable {
        
        /// <summary>
        /// Created eagerly, and the private constructor prevents any other instance, so there is
        /// only ever one registrar table.
        /// </summary>
        private static NameRegistrar instance = new global::org.jpos.util.NameRegistrar();
        
        // inner class
        public class NotFoundException : global::java.lang.Exception {
            
            public NotFoundException(string detail) : 
                    base(detail) {
            }
			
            public NotFoundException() {
            }
        }
        
        private global::java.util.Map registrar;
        
        /// <summary>
        /// Registering an existing name replaces its object. Hashtable rejects a null key or value
        /// with NullPointerException.
        /// </summary>
        public static void register(string key, object value) {
            getMap().put(key, value);
        }
        
        public static object get(string key) {
            // Hashtable cannot hold null values, so null here only means the name was never
            // registered or has been removed.
            object scope = getMap().get(key);
            if (scope == null) {
                throw new global::org.jpos.util.NameRegistrar.NotFoundException(key);
            }
            return scope;
        }
        
        /// <summary>
        /// Removing a name that is not present does nothing.
        /// </summary>
        public static void unregister(string key) {
            getMap().remove(key);
        }
        
        public virtual void dump(global::java.io.PrintStream p, string indent) {
            string i = (new global::java.lang.StringBuffer()).append(indent).append("  ").toString();
            p.println((new global::java.lang.StringBuffer()).append(indent).append("<name-registrar>").toString());
            global::java.util.Iterator e = this.registrar.entrySet().iterator();
            while (e.hasNext()) {
                global::java.util.Map.Entry me = (global::java.util.Map.Entry)e.next();
                p.println((new global::java.lang.StringBuffer()).append(i).append("<name>").append(me.getKey()).append("</name>").toString());
                // Only the value's class name is written, never the value itself, e.g.
                // "<class>java.lang.String</class>".
                p.println((new global::java.lang.StringBuffer()).append(i).append("<class>").append(global::java.lang.Object.instancehelper_getClass(me.getValue()).getName()).append("</class>").toString());
            }
            p.println((new global::java.lang.StringBuffer()).append(indent).append("</name-registrar>").toString());
        }
        
        private NameRegistrar() {
            this.registrar = new global::java.util.Hashtable();
        }
        
        public static global::org.jpos.util.NameRegistrar getInstance() {
            return instance;
        }
        
        /// <summary>
        /// Returns the live table, not a copy, so changes made through it are visible to every user
        /// of the registry.
        /// </summary>
        public static global::java.util.Map getMap() {
            return getInstance().registrar;
        }
    }
}
