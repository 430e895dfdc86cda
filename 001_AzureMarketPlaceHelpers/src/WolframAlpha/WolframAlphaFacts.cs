/*
 * Builds OData service-operation queries for three result shapes and declares the plain classes
 * their rows are read into. A caller constructs WolframAlphaFactsContainer with the service root
 * and calls one of the three Get...Results methods. That call returns a DataServiceQuery whose URI
 * carries the operation name and the supplied arguments as query options, and no request is made
 * until the query is executed or enumerated. The data services client fills each returned row into
 * DefaultPodEntity, HtmlPodEntity or PlainTextPodEntity by matching response property names to
 * these public properties, so those names and types must stay aligned with the result.
 */
using System;
using System.Data.Services.Client;
namespace AzureMarketPlace.Helpers.WolframAlpha
{
    /// <summary>
    /// Row type for GetImageResults: the plain text, an image string and a title of one item, plus
    /// the title, position and id of its parent. Setters store values without checks, so a property
    /// left unset keeps its default: null, or 0 for ParentPosition.
    /// </summary>
    public class DefaultPodEntity
    {
        private string _PlainText;
        private string _Img;
        private string _Title;
        private string _ParentTitle;
        /// <summary>
        /// A non-nullable short, so an instance whose position was never set reads 0 and cannot be
        /// told apart from a real position 0.
        /// </summary>
        private short _ParentPosition;
        private string _ParentId;
        public string PlainText
        {
            get
            {
                return _PlainText;
            }
            set
            {
                _PlainText = value;
            }
        }
        public string Img
        {
            get
            {
                return _Img;
            }
            set
            {
                _Img = value;
            }
        }
        public string Title
        {
            get
            {
                return _Title;
            }
            set
            {
                _Title = value;
            }
        }
        public string ParentTitle
        {
            get
            {
                return _ParentTitle;
            }
            set
            {
                _ParentTitle = value;
            }
        }
        public short ParentPosition
        {
            get
            {
                return _ParentPosition;
            }
            set
            {
                _ParentPosition = value;
            }
        }
        public string ParentId
        {
            get
            {
                return _ParentId;
            }
            set
            {
                _ParentId = value;
            }
        }
    }
    /// <summary>
    /// Row type for GetHtmlResults: a markup fragment together with the Css and Scripts strings it
    /// came with, plus its own Title, Position and Id instead of the parent fields the other two
    /// row types carry.
    /// </summary>
    public class HtmlPodEntity
    {
        private string _Markup;
        private string _Title;
        private short _Position;
        private string _Id;
        private string _Css;
        private string _Scripts;
        public string Markup
        {
            get
            {
                return _Markup;
            }
            set
            {
                _Markup = value;
            }
        }
        public string Title
        {
            get
            {
                return _Title;
            }
            set
            {
                _Title = value;
            }
        }
        public short Position
        {
            get
            {
                return _Position;
            }
            set
            {
                _Position = value;
            }
        }
        public string Id
        {
            get
            {
                return _Id;
            }
            set
            {
                _Id = value;
            }
        }
        public string Css
        {
            get
            {
                return _Css;
            }
            set
            {
                _Css = value;
            }
        }
        public string Scripts
        {
            get
            {
                return _Scripts;
            }
            set
            {
                _Scripts = value;
            }
        }
    }
    /// <summary>
    /// Row type for GetPlainTextResults, with the same fields as DefaultPodEntity except Img.
    /// </summary>
    public class PlainTextPodEntity
    {
        private string _PlainText;
        private string _Title;
        private string _ParentTitle;
        private short _ParentPosition;
        private string _ParentId;
        public string PlainText
        {
            get
            {
                return _PlainText;
            }
            set
            {
                _PlainText = value;
            }
        }
        public string Title
        {
            get
            {
                return _Title;
            }
            set
            {
                _Title = value;
            }
        }
        public string ParentTitle
        {
            get
            {
                return _ParentTitle;
            }
            set
            {
                _ParentTitle = value;
            }
        }
        public short ParentPosition
        {
            get
            {
                return _ParentPosition;
            }
            set
            {
                _ParentPosition = value;
            }
        }
        public string ParentId
        {
            get
            {
                return _ParentId;
            }
            set
            {
                _ParentId = value;
            }
        }
    }
    /// <summary>
    /// Holds no state of its own, so connection settings such as credentials or merge options are
    /// set on the base DataServiceContext after construction.
    /// </summary>
    public class WolframAlphaFactsContainer : DataServiceContext
    {
        /// <summary>
        /// serviceRoot goes to DataServiceContext unchanged, and each CreateQuery call below
        /// resolves its operation name relative to it.
        /// </summary>
        public WolframAlphaFactsContainer(Uri serviceRoot) : 
                base(serviceRoot)
        {
        }

        /// <summary>
        /// Builds, but does not execute, a query against the GetImageResults operation. A null
        /// Input throws ArgumentNullException, while an empty string passes and is sent as ''.
        /// Location and LatitudeLongitude are added only when non-null, and Width only when it has
        /// a value, so omitted arguments are left out of the URI rather than sent empty.
        /// </summary>
        public DataServiceQuery<DefaultPodEntity> GetImageResults(string Input, string Location, string LatitudeLongitude, Nullable<short> Width)
        {
            if ((Input == null))
            {
                throw new System.ArgumentNullException("Input", "Input value cannot be null");
            }
            DataServiceQuery<DefaultPodEntity> query = CreateQuery<DefaultPodEntity>("GetImageResults");
            if ((Input != null))
            {
                // AddQueryOption returns a new query and leaves the old one unchanged, so the
                // result must be reassigned or the option is lost. The value is percent-escaped
                // and then wrapped in single quotes as an OData string literal: for Input "pi +
                // 1", Uri.EscapeDataString gives pi%20%2B%201 and the option becomes
                // 'pi%20%2B%201'.
                query = query.AddQueryOption("Input", ("\'" + (Uri.EscapeDataString(Input) + "\'")));
            }
            if ((Location != null))
            {
                query = query.AddQueryOption("Location", ("\'" + (Uri.EscapeDataString(Location) + "\'")));
            }
            if ((LatitudeLongitude != null))
            {
                query = query.AddQueryOption("LatitudeLongitude", ("\'" + (Uri.EscapeDataString(LatitudeLongitude) + "\'")));
            }
            if (((Width.HasValue == true) && (Width != null)))
            {
                // Width is passed as its numeric value, without the quote wrapping used for the
                // string arguments.
                query = query.AddQueryOption("Width", Width.Value);
            }
            return query;
        }
        /// <summary>
        /// Same argument handling as GetImageResults, but it targets GetHtmlResults and reads rows
        /// as HtmlPodEntity. A change to how options are built should be made in all three methods
        /// alike.
        /// </summary>
        public DataServiceQuery<HtmlPodEntity> GetHtmlResults(string Input, string Location, string LatitudeLongitude, Nullable<short> Width)
        {
            if ((Input == null))
            {
                throw new System.ArgumentNullException("Input", "Input value cannot be null");
            }
            DataServiceQuery<HtmlPodEntity> query = CreateQuery<HtmlPodEntity>("GetHtmlResults");
            if ((Input != null))
            {
                query = query.AddQueryOption("Input", ("\'" + (Uri.EscapeDataString(Input) + "\'")));
            }
            if ((Location != null))
            {
                query = query.AddQueryOption("Location", ("\'" + (Uri.EscapeDataString(Location) + "\'")));
            }
            if ((LatitudeLongitude != null))
            {
                query = query.AddQueryOption("LatitudeLongitude", ("\'" + (Uri.EscapeDataString(LatitudeLongitude) + "\'")));
            }
            if (((Width.HasValue == true) && (Width != null)))
            {
                query = query.AddQueryOption("Width", Width.Value);
            }
            return query;
        }
        /// <summary>
        /// Same argument handling again, for GetPlainTextResults with rows read as
        /// PlainTextPodEntity.
        /// </summary>
        public DataServiceQuery<PlainTextPodEntity> GetPlainTextResults(string Input, string Location, string LatitudeLongitude, Nullable<short> Width)
        {
            if ((Input == null))
            {
                throw new System.ArgumentNullException("Input", "Input value cannot be null");
            }
            DataServiceQuery<PlainTextPodEntity> query = CreateQuery<PlainTextPodEntity>("GetPlainTextResults");
            if ((Input != null))
            {
                query = query.AddQueryOption("Input", ("\'" + (Uri.EscapeDataString(Input) + "\'")));
            }
            if ((Location != null))
            {
                query = query.AddQueryOption("Location", ("\'" + (Uri.EscapeDataString(Location) + "\'")));
            }
            if ((LatitudeLongitude != null))
            {
                query = query.AddQueryOption("LatitudeLongitude", ("\'" + (Uri.EscapeDataString(LatitudeLongitude) + "\'")));
            }
            if (((Width.HasValue == true) && (Width != null)))
            {
                query = query.AddQueryOption("Width", Width.Value);
            }
            return query;
        }
    }
}
