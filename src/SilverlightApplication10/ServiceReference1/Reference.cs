namespace SilverlightApplication10.ServiceReference1 {
    using System.Data.Services.Common;
    using System.Data.Services.Client;
    using System;
    
    
    /// <summary>
    /// There are no comments for PhotoEntities in the schema.
    /// </summary>
    public class PhotoEntities : DataServiceContext {
        private DataServiceQuery<Photos> _Photos;
        
        /// <summary>
        /// There are no comments for PhotoEntities in the schema.
        /// </summary>
        public PhotoEntities(System.Uri serviceRoot) : 
                base(serviceRoot) {
            // The context uses these two delegates to translate between client types and service
            // type names, in both directions.
            this.ResolveName = new System.Func<System.Type, string>(this.ResolveNameFromType);
            this.ResolveType = new System.Func<string, System.Type>(this.ResolveTypeFromName);
        }
        /// <summary>
        /// Namespace up to where "ServiceReference1" begins, e.g.
        /// "SilverlightApplication10.ServiceReference1" gives "SilverlightApplication10.". Both
        /// resolvers append "ServiceReference1" back, so renaming that namespace without this
        /// literal breaks type and name mapping.
        /// </summary>
        private static string ROOTNAMESPACE = typeof(PhotoEntities).Namespace.Remove(typeof(PhotoEntities).Namespace.LastIndexOf("ServiceReference1"));
        /// <summary>
        /// There are no comments for ResolveTypeFromName in the schema.
        /// </summary>
        protected System.Type ResolveTypeFromName(string typeName) {
            // The prefix test ignores case, but Substring(10) assumes the first ten characters are
            // exactly "PhotoModel", so "PhotoModel.Photos" keeps ".Photos" and becomes
            // "...ServiceReference1.Photos".
            if (typeName.StartsWith("PhotoModel", System.StringComparison.OrdinalIgnoreCase)) {
                // GetType with throwOnError true throws when no matching class exists in this
                // assembly, rather than returning null.
                return this.GetType().Assembly.GetType(string.Concat(ROOTNAMESPACE + "ServiceReference1", typeName.Substring(10)), true);
            }
            // Names outside the PhotoModel prefix resolve to null.
            return null;
        }
        /// <summary>
        /// There are no comments for ResolveNameFromType in the schema.
        /// </summary>
        protected string ResolveNameFromType(System.Type clientType) {
            // Only types in this exact namespace get a service name; all others map to null.
            if (clientType.Namespace.Equals(ROOTNAMESPACE + "ServiceReference1", System.StringComparison.OrdinalIgnoreCase)) {
                // Inverse of ResolveTypeFromName: Photos becomes "PhotoModel.Photos".
                return "PhotoModel." + clientType.Name;
            }
            return null;
        }
        /// <summary>
        /// There are no comments for Photos in the schema.
        /// </summary>
        public DataServiceQuery<Photos> Photos {
            get {
                // The query is created once and reused on later reads.
                if ((this._Photos == null)) {
                    this._Photos = base.CreateQuery<Photos>("Photos");
                }
                return this._Photos;
            }
        }
        /// <summary>
        /// There are no comments for Photos in the schema.
        /// </summary>
        public void AddToPhotos(Photos photos) {
            // Only queues the insert under the "Photos" set; nothing is sent until the context
            // saves its changes.
            base.AddObject("Photos", photos);
        }
    }
    /// <summary>
    /// There are no comments for Photos in the schema.
    /// </summary>
    [DataServiceKey("Id")]
    public class Photos {
        private int _Id;
        private string _name;
        private string _path;
        private string _context;
        private string _type;
        private string _Tag;
        /// <summary>
        /// Create a new Photos object.
        /// </summary>
        /// <param name="ID">Initial value of Id.</param>
        public static Photos CreatePhotos(int ID) {
            // Only Id is set; every string property stays null.
            Photos photos = new Photos();
            photos.Id = ID;
            return photos;
        }
        /// <summary>
        /// There are no comments for Property Id in the schema.
        /// </summary>
        public int Id {
            get {
                return this._Id;
            }
            set {
                this._Id = value;
            }
        }
        /// <summary>
        /// There are no comments for Property name in the schema.
        /// </summary>
        public string name {
            get {
                return this._name;
            }
            set {
                this._name = value;
            }
        }
        /// <summary>
        /// There are no comments for Property path in the schema.
        /// </summary>
        public string path {
            get {
                return this._path;
            }
            set {
                this._path = value;
            }
        }
        /// <summary>
        /// There are no comments for Property context in the schema.
        /// </summary>
        public string context {
            get {
                return this._context;
            }
            set {
                this._context = value;
            }
        }
        /// <summary>
        /// There are no comments for Property type in the schema.
        /// </summary>
        public string type {
            get {
                return this._type;
            }
            set {
                this._type = value;
            }
        }
        /// <summary>
        /// There are no comments for Property Tag in the schema.
        /// </summary>
        public string Tag {
            get {
                return this._Tag;
            }
            set {
                this._Tag = value;
            }
        }
    }
}
