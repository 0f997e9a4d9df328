namespace PDFtoolkitX.Stubs {
    using System;

    public partial class PDFDocument {
        public void InsertTextAnnotation(gtPDFTextAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertStampAnnotation(gtPDFStampAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertSquareAnnotation(gtPDFSquareAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertPolylineAnnotation(gtPDFPolylineAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertPolygonAnnotation(gtPDFPolygonAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertMarkUpAnnotation(gtPDFMarkUpAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertLinkAnnotation(gtPDFLinkAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertLineAnnotation(gtPDFLineAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertInkAnnotation(gtPDFInkAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertFreeTextAnnotation(gtPDFFreeTextAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertCircleAnnotation(gtPDFCircleAnnotationX annot, int page) { throw new NotSupportedException(); }
        public void InsertCaretAnnotation(gtPDFCaretAnnotationX annot, int page) { throw new NotSupportedException(); }
        public gtPDFTextAnnotationX CreateTextAnnotation() { throw new NotSupportedException(); }
        public gtPDFStampAnnotationX CreateStampAnnotation() { throw new NotSupportedException(); }
        public gtPDFSquareAnnotationX CreateSquareAnnotation() { throw new NotSupportedException(); }
        public gtPDFPolylineAnnotationX CreatePolylineAnnotation() { throw new NotSupportedException(); }
        public gtPDFPolygonAnnotationX CreatePolygonAnnotation() { throw new NotSupportedException(); }
        public gtPDFMarkUpAnnotationX CreateMarkUpAnnotation() { throw new NotSupportedException(); }
        public gtPDFLinkAnnotationX CreateLinkAnnotation() { throw new NotSupportedException(); }
        public gtPDFLineAnnotationX CreateLineAnnotation() { throw new NotSupportedException(); }
        public gtPDFInkAnnotationX CreateInkAnnotation() { throw new NotSupportedException(); }
        public gtPDFFreeTextAnnotationX CreateFreeTextAnnotation() { throw new NotSupportedException(); }
        public gtPDFCircleAnnotationX CreateCircleAnnotation() { throw new NotSupportedException(); }
        public gtPDFCaretAnnotationX CreateCaretAnnotation() { throw new NotSupportedException(); }
    }
}
